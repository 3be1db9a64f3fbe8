Option Strict On
Option Explicit On

Partial Public Class autofactura

    '''<summary>
    '''Control pnlDatosEmpresa.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents pnlDatosEmpresa As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control upDatosEmpresa.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents upDatosEmpresa As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Control mpeListadoEmpresas.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents mpeListadoEmpresas As Global.AjaxControlToolkit.ModalPopupExtender

    '''<summary>
    '''Control prb.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents prb As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Control DatosEmpresa.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents DatosEmpresa As Global.System.Web.UI.WebControls.DataGrid

    '''<summary>
    '''Control btnOkmpe.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents btnOkmpe As Global.System.Web.UI.WebControls.LinkButton
End Class
