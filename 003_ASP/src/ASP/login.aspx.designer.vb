Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class login_aspx
    Inherits Global.login

    Private Shared __initialized As Boolean
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/login.aspx"
        If Not __initialized Then
            Dim dependencies As String() = New String(4) {}
            dependencies(0) = "~/login.aspx"
            dependencies(1) = "~/cuadro_acerca.asp"
            dependencies(2) = "~/MasterPage1.master"
            dependencies(3) = "~/MasterPage1.master.vb"
            dependencies(4) = "~/login.aspx.vb"
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "    <fieldset>" & vbCrLf & "<legend>")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel4() As Label
        Dim control As New Label()
        Label4 = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "Label4"
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Large
        control.Text = "Inicio Sesion - Capture su Usuario y Contraseña"
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "    </legend>" & vbCrLf & "    <table style=""width:782px;border-width:0px;"">    " & vbCrLf & "    <tr>" & vbCrLf & "        <td colspan=""2"">&nbsp;</td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td align=""right"" style=""width:40%"">" & vbCrLf & "            ")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblSistema() As Label
        Dim control As New Label()
        lblSistema = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "lblSistema"
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Large
        control.Text = "Sistema"
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "        <td align=""left"" style=""width:60%"">" & vbCrLf & "            ")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddSistema() As DropDownList
        Dim control As New DropDownList()
        ddSistema = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "ddSistema"
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Large
        control.AutoPostBack = True
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td align=""right"" style=""width:40%"">" & vbCrLf & "            ")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel1() As Label
        Dim control As New Label()
        Label1 = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "Label1"
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Large
        control.Text = "Usuario"
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "        <td align=""left"" style=""width:60%"">" & vbCrLf & "            ")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtUsuario() As TextBox
        Dim control As New TextBox()
        txtUsuario = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "txtUsuario"
        control.Width = New Unit(120.0, UnitType.Pixel)
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Large
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "            ")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRFVRFC() As RequiredFieldValidator
        Dim control As New RequiredFieldValidator()
        RFVRFC = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "RFVRFC"
        control.ControlToValidate = "txtUsuario"
        control.ErrorMessage = "*"
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td align=""right"">" & vbCrLf & "            ")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel2() As Label
        Dim control As New Label()
        Label2 = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "Label2"
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Large
        control.Text = "Contraseña"
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "        <td align=""left"">" & vbCrLf & "            ")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtContraseña() As TextBox
        Dim control As New TextBox()
        txtContraseña = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "txtContraseña"
        control.Width = New Unit(120.0, UnitType.Pixel)
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Large
        control.TextMode = TextBoxMode.Password
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "            ")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRFVNumFacturaE1() As RequiredFieldValidator
        Dim control As New RequiredFieldValidator()
        RFVNumFacturaE1 = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "RFVNumFacturaE1"
        control.ControlToValidate = "txtContraseña"
        control.ErrorMessage = "*"
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td align=""center"" colspan=""2"">" & vbCrLf & "            ")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblMensaje() As Label
        Dim control As New Label()
        lblMensaje = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "lblMensaje"
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Large
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td colspan=""2"" align=""center"">" & vbCrLf & "            &nbsp;")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnEntrar() As Button
        Dim control As New Button()
        btnEntrar = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "btnEntrar"
        control.Text = "Entrar"
        control.Width = New Unit(130.0, UnitType.Pixel)
        control.Font.Names = New String() {"Verdana"}
        control.Font.Size = FontUnit.Large
        control.Height = New Unit(34.0, UnitType.Pixel)
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As LiteralControl
        Dim literal As New LiteralControl("</td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td colspan=""2""><a href=""#"" onclick=""td.style.display='inline'"">+</a></td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td colspan=""2"" style=""display:none"" id=""td"">")
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllbl() As Label
        Dim control As New Label()
        lbl = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "lbl"
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As LiteralControl
        Dim literal As New LiteralControl("</td>" & vbCrLf & "    </tr>" & vbCrLf & "</table>" & vbCrLf & "</fieldset>" & vbCrLf)
        literal.TemplateControl = Me
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlContent1(__ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(__BuildControl__control2())
        parser.AddParsedSubObject(__BuildControlLabel4())
        parser.AddParsedSubObject(__BuildControl__control3())
        parser.AddParsedSubObject(__BuildControllblSistema())
        parser.AddParsedSubObject(__BuildControl__control4())
        parser.AddParsedSubObject(__BuildControlddSistema())
        parser.AddParsedSubObject(__BuildControl__control5())
        parser.AddParsedSubObject(__BuildControlLabel1())
        parser.AddParsedSubObject(__BuildControl__control6())
        parser.AddParsedSubObject(__BuildControltxtUsuario())
        parser.AddParsedSubObject(__BuildControl__control7())
        parser.AddParsedSubObject(__BuildControlRFVRFC())
        parser.AddParsedSubObject(__BuildControl__control8())
        parser.AddParsedSubObject(__BuildControlLabel2())
        parser.AddParsedSubObject(__BuildControl__control9())
        parser.AddParsedSubObject(__BuildControltxtContraseña())
        parser.AddParsedSubObject(__BuildControl__control10())
        parser.AddParsedSubObject(__BuildControlRFVNumFacturaE1())
        parser.AddParsedSubObject(__BuildControl__control11())
        parser.AddParsedSubObject(__BuildControllblMensaje())
        parser.AddParsedSubObject(__BuildControl__control12())
        parser.AddParsedSubObject(__BuildControlbtnEntrar())
        parser.AddParsedSubObject(__BuildControl__control13())
        parser.AddParsedSubObject(__BuildControllbl())
        parser.AddParsedSubObject(__BuildControl__control14())
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(__ctrl As login_aspx)
        __ctrl.MasterPageFile = "~/MasterPage1.master"
        InitializeCulture()
        AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlContent1)))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1809875119
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
