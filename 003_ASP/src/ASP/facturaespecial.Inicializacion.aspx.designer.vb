Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class facturaespecial_aspx
    Inherits Global.facturaespecial

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlContent1(ByVal __ctrl As Control)
        Dim literal2 As LiteralControl = __BuildControl__control2()
        Dim pnlFacturaCtl As Panel
        Dim literal227 As LiteralControl
        Dim label1Ctl As Label
        Dim literal3 As LiteralControl
        Dim lblEjecutarCtl As Label
        Dim literal4 As LiteralControl
        Dim pnlRFCCtl As Panel
        Dim literal13 As LiteralControl
        Dim pnlEmpresasCtl As Panel
        Dim literal37 As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal2)
        label1Ctl = __BuildControlLabel1()
        parser.AddParsedSubObject(label1Ctl)
        literal3 = __BuildControl__control3()
        parser.AddParsedSubObject(literal3)
        lblEjecutarCtl = __BuildControllblEjecutar()
        parser.AddParsedSubObject(lblEjecutarCtl)
        literal4 = __BuildControl__control4()
        parser.AddParsedSubObject(literal4)
        pnlRFCCtl = __BuildControlpnlRFC()
        parser.AddParsedSubObject(pnlRFCCtl)
        literal13 = __BuildControl__control13()
        parser.AddParsedSubObject(literal13)
        pnlEmpresasCtl = __BuildControlpnlEmpresas()
        parser.AddParsedSubObject(pnlEmpresasCtl)
        literal37 = __BuildControl__control37()
        parser.AddParsedSubObject(literal37)
        pnlFacturaCtl = __BuildControlpnlFactura()
        parser.AddParsedSubObject(pnlFacturaCtl)
        literal227 = __BuildControl__control227()
        parser.AddParsedSubObject(literal227)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As facturaespecial_aspx)
        __ctrl.MasterPageFile = "~/MasterPage1.master"
        Me.InitializeCulture()
        Me.AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlContent1)))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        __BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 605839156
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
