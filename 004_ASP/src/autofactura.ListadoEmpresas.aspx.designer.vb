Option Strict On
Option Explicit On


Partial Public Class autofactura

    '''<summary>
    '''pnlListadoEmpresas control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents pnlListadoEmpresas As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''upListadoEmpresas control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents upListadoEmpresas As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''upProgress control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents upProgress As Global.System.Web.UI.UpdateProgress
End Class
