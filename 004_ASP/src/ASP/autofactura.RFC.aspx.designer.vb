Namespace ASP
Partial Public Class autofactura_aspx
    Inherits Global.autofactura

    Private Function __BuildControl__control52() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                    &nbsp;&nbsp;</td>" & vbCrLf & "                                                                <td align=""right"">" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18961, 241, True})

        Return __ctrl
    End Function

    Private Function __BuildControllblSubTotalF() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label
        Me.lblSubTotalF = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblSubTotalF"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Text = "$0.00"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19202, 198, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control53() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                                            </tr>" & vbCrLf & "                                                            <tr>" & vbCrLf & "                                                                <td>" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19400, 278, True})

        Return __ctrl
    End Function

    Private Function __BuildControlLabel5() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label
        Me.Label5 = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label5"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Text = "IVA"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19678, 173, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control54() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td align=""right"">" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19851, 225, True})

        Return __ctrl
    End Function

    Private Function __BuildControllblIVAF() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label
        Me.lblIVAF = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblIVAF"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Text = "$0.00"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20076, 194, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control55() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                                            </tr>" & vbCrLf & "                                                            <tr>" & vbCrLf & "                                                                <td>" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20270, 278, True})

        Return __ctrl
    End Function

    Private Function __BuildControlLabel6() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label
        Me.Label6 = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Label6"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Text = "Total"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20548, 175, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control56() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td align=""right"">" & vbCrLf & "                                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20723, 225, True})

        Return __ctrl
    End Function

    Private Function __BuildControllblTotalF() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label
        Me.lblTotalF = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblTotalF"
        __ctrl.Font.Bold = True
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Text = "$0.00"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20948, 195, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control57() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                                            </tr>" & vbCrLf & "                                                        </table>" & vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td align=""center"" colspan=""4"">" & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21143, 449, True})

        Return __ctrl
    End Function

    Private Function __BuildControlbtnRealizarFactura() As System.Web.UI.WebControls.Button

        Dim __ctrl As System.Web.UI.WebControls.Button

        __ctrl = New System.Web.UI.WebControls.Button
        Me.btnRealizarFactura = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "btnRealizarFactura"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.Text = "REALIZAR FACTURA"
        __ctrl.CausesValidation = False
        __ctrl.Enabled = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21592, 157, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control58() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </table>" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21749, 330, True})

        Return __ctrl
    End Function

    Private Function __BuildControlpnlTicket() As System.Web.UI.WebControls.Panel

        Dim __ctrl As System.Web.UI.WebControls.Panel

        __ctrl = New System.Web.UI.WebControls.Panel
        Me.pnlTicket = __ctrl
        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "pnlTicket"
        __ctrl.Visible = False
        Dim __ctrl1 As System.Web.UI.LiteralControl = __BuildControl__control6()
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As System.Web.UI.WebControls.Label = __BuildControlLabel7()

        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As System.Web.UI.LiteralControl = __BuildControl__control7()

        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As System.Web.UI.WebControls.Label = __BuildControllblRazonSocial()

        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As System.Web.UI.LiteralControl = __BuildControl__control8()

        __parser.AddParsedSubObject(__ctrl5)
        Dim __ctrl6 As System.Web.UI.WebControls.Label = __BuildControllblFactura()

        __parser.AddParsedSubObject(__ctrl6)
        Dim __ctrl7 As System.Web.UI.LiteralControl = __BuildControl__control9()

        __parser.AddParsedSubObject(__ctrl7)
        Dim __ctrl8 As System.Web.UI.WebControls.Label = __BuildControlLabel8()

        __parser.AddParsedSubObject(__ctrl8)
        Dim __ctrl9 As System.Web.UI.LiteralControl = __BuildControl__control10()

        __parser.AddParsedSubObject(__ctrl9)
        Dim __ctrl10 As System.Web.UI.WebControls.Label = __BuildControllblDireccion()

        __parser.AddParsedSubObject(__ctrl10)
        Dim __ctrl11 As System.Web.UI.LiteralControl = __BuildControl__control11()

        __parser.AddParsedSubObject(__ctrl11)
        Dim __ctrl12 As System.Web.UI.WebControls.Label = __BuildControlLabel11()

        __parser.AddParsedSubObject(__ctrl12)
        Dim __ctrl13 As System.Web.UI.LiteralControl = __BuildControl__control12()

        __parser.AddParsedSubObject(__ctrl13)
        Dim __ctrl14 As System.Web.UI.WebControls.Label = __BuildControllblColonia()

        __parser.AddParsedSubObject(__ctrl14)
        Dim __ctrl15 As System.Web.UI.LiteralControl = __BuildControl__control13()

        __parser.AddParsedSubObject(__ctrl15)
        Dim __ctrl16 As System.Web.UI.WebControls.Label = __BuildControlLabel9()

        __parser.AddParsedSubObject(__ctrl16)
        Dim __ctrl17 As System.Web.UI.LiteralControl = __BuildControl__control14()

        __parser.AddParsedSubObject(__ctrl17)
        Dim __ctrl18 As System.Web.UI.WebControls.Label = __BuildControllblCiudad()

        __parser.AddParsedSubObject(__ctrl18)
        Dim __ctrl19 As System.Web.UI.LiteralControl = __BuildControl__control15()

        __parser.AddParsedSubObject(__ctrl19)
        Dim __ctrl20 As System.Web.UI.WebControls.Label = __BuildControlLabel10()

        __parser.AddParsedSubObject(__ctrl20)
        Dim __ctrl21 As System.Web.UI.LiteralControl = __BuildControl__control16()

        __parser.AddParsedSubObject(__ctrl21)
        Dim __ctrl22 As System.Web.UI.WebControls.Label = __BuildControllblRFC()

        __parser.AddParsedSubObject(__ctrl22)
        Dim __ctrl23 As System.Web.UI.LiteralControl = __BuildControl__control17()

        __parser.AddParsedSubObject(__ctrl23)
        Dim __ctrl24 As System.Web.UI.WebControls.Label = __BuildControllblFolioTicket()

        __parser.AddParsedSubObject(__ctrl24)
        Dim __ctrl25 As System.Web.UI.LiteralControl = __BuildControl__control18()

        __parser.AddParsedSubObject(__ctrl25)
        Dim __ctrl26 As System.Web.UI.WebControls.Panel = __BuildControlpnlNumMov()

        __parser.AddParsedSubObject(__ctrl26)
        Dim __ctrl27 As System.Web.UI.LiteralControl = __BuildControl__control22()

        __parser.AddParsedSubObject(__ctrl27)
        Dim __ctrl28 As System.Web.UI.WebControls.RequiredFieldValidator = __BuildControlRFVNumFacturaE2()

        __parser.AddParsedSubObject(__ctrl28)
        Dim __ctrl29 As System.Web.UI.LiteralControl = __BuildControl__control23()

        __parser.AddParsedSubObject(__ctrl29)
        Dim __ctrl30 As System.Web.UI.WebControls.RangeValidator = __BuildControlRFVNumMov0()

        __parser.AddParsedSubObject(__ctrl30)
        Dim __ctrl31 As System.Web.UI.LiteralControl = __BuildControl__control24()

        __parser.AddParsedSubObject(__ctrl31)
        Dim __ctrl32 As System.Web.UI.WebControls.Label = __BuildControllblFoliosAgregados()

        __parser.AddParsedSubObject(__ctrl32)
        Dim __ctrl33 As System.Web.UI.LiteralControl = __BuildControl__control25()

        __parser.AddParsedSubObject(__ctrl33)
        Dim __ctrl34 As System.Web.UI.WebControls.Label = __BuildControllblCodigoTicket()

        __parser.AddParsedSubObject(__ctrl34)
        Dim __ctrl35 As System.Web.UI.LiteralControl = __BuildControl__control26()

        __parser.AddParsedSubObject(__ctrl35)
        Dim __ctrl36 As System.Web.UI.WebControls.TextBox = __BuildControltxtCodigoTicket()

        __parser.AddParsedSubObject(__ctrl36)
        Dim __ctrl37 As System.Web.UI.LiteralControl = __BuildControl__control27()

        __parser.AddParsedSubObject(__ctrl37)
        Dim __ctrl38 As System.Web.UI.WebControls.DataGrid = __BuildControlDatosFactura()

        __parser.AddParsedSubObject(__ctrl38)
        Dim __ctrl39 As System.Web.UI.LiteralControl = __BuildControl__control43()

        __parser.AddParsedSubObject(__ctrl39)
        Dim __ctrl40 As System.Web.UI.WebControls.DataGrid = __BuildControlDatosFacturaAux()

        __parser.AddParsedSubObject(__ctrl40)
        Dim __ctrl41 As System.Web.UI.LiteralControl = __BuildControl__control44()

        __parser.AddParsedSubObject(__ctrl41)
        Dim __ctrl42 As System.Web.UI.WebControls.Label = __BuildControlLabel3()

        __parser.AddParsedSubObject(__ctrl42)
        Dim __ctrl43 As System.Web.UI.LiteralControl = __BuildControl__control45()

        __parser.AddParsedSubObject(__ctrl43)
        Dim __ctrl44 As System.Web.UI.WebControls.DropDownList = __BuildControlddFormaPago()

        __parser.AddParsedSubObject(__ctrl44)
        Dim __ctrl45 As System.Web.UI.LiteralControl = __BuildControl__control46()

        __parser.AddParsedSubObject(__ctrl45)
        Dim __ctrl46 As System.Web.UI.WebControls.Label = __BuildControllblNumCtaPago()

        __parser.AddParsedSubObject(__ctrl46)
        Dim __ctrl47 As System.Web.UI.LiteralControl = __BuildControl__control48()

        __parser.AddParsedSubObject(__ctrl47)
        Dim __ctrl48 As System.Web.UI.WebControls.TextBox = __BuildControltxtNumCtaPago()

        __parser.AddParsedSubObject(__ctrl48)
        Dim __ctrl49 As System.Web.UI.LiteralControl = __BuildControl__control49()

        __parser.AddParsedSubObject(__ctrl49)
        Dim __ctrl50 As System.Web.UI.WebControls.CheckBox = __BuildControlchkEnviarCorreo()

        __parser.AddParsedSubObject(__ctrl50)
        Dim __ctrl51 As System.Web.UI.LiteralControl = __BuildControl__control50()

        __parser.AddParsedSubObject(__ctrl51)
        Dim __ctrl52 As System.Web.UI.WebControls.Label = __BuildControllblEmail()

        __parser.AddParsedSubObject(__ctrl52)
        Dim __ctrl53 As System.Web.UI.LiteralControl = __BuildControl__control51()

        __parser.AddParsedSubObject(__ctrl53)
        Dim __ctrl54 As System.Web.UI.WebControls.Label = __BuildControlLabel4()

        __parser.AddParsedSubObject(__ctrl54)
        Dim __ctrl55 As System.Web.UI.LiteralControl = __BuildControl__control52()

        __parser.AddParsedSubObject(__ctrl55)
        Dim __ctrl56 As System.Web.UI.WebControls.Label = __BuildControllblSubTotalF()

        __parser.AddParsedSubObject(__ctrl56)
        Dim __ctrl57 As System.Web.UI.LiteralControl = __BuildControl__control53()

        __parser.AddParsedSubObject(__ctrl57)
        Dim __ctrl58 As System.Web.UI.WebControls.Label = __BuildControlLabel5()

        __parser.AddParsedSubObject(__ctrl58)
        Dim __ctrl59 As System.Web.UI.LiteralControl = __BuildControl__control54()

        __parser.AddParsedSubObject(__ctrl59)
        Dim __ctrl60 As System.Web.UI.WebControls.Label = __BuildControllblIVAF()

        __parser.AddParsedSubObject(__ctrl60)
        Dim __ctrl61 As System.Web.UI.LiteralControl = __BuildControl__control55()

        __parser.AddParsedSubObject(__ctrl61)
        Dim __ctrl62 As System.Web.UI.WebControls.Label = __BuildControlLabel6()

        __parser.AddParsedSubObject(__ctrl62)
        Dim __ctrl63 As System.Web.UI.LiteralControl = __BuildControl__control56()

        __parser.AddParsedSubObject(__ctrl63)
        Dim __ctrl64 As System.Web.UI.WebControls.Label = __BuildControllblTotalF()

        __parser.AddParsedSubObject(__ctrl64)
        Dim __ctrl65 As System.Web.UI.LiteralControl = __BuildControl__control57()

        __parser.AddParsedSubObject(__ctrl65)
        Dim __ctrl66 As System.Web.UI.WebControls.Button = __BuildControlbtnRealizarFactura()

        __parser.AddParsedSubObject(__ctrl66)
        Dim __ctrl67 As System.Web.UI.LiteralControl = __BuildControl__control58()

        __parser.AddParsedSubObject(__ctrl67)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2791, 19300, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control59() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22091, 26, True})

        Return __ctrl
    End Function

    Private Sub __BuildControl__control4(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl1 As System.Web.UI.LiteralControl = __BuildControl__control5()
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As System.Web.UI.WebControls.Panel = __BuildControlpnlTicket()

        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As System.Web.UI.LiteralControl = __BuildControl__control59()

        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    Private Function __BuildControlupFactura() As System.Web.UI.UpdatePanel

        Dim __ctrl As System.Web.UI.UpdatePanel

        __ctrl = New System.Web.UI.UpdatePanel
        Me.upFactura = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control4)
        __ctrl.ID = "upFactura"
        __ctrl.UpdateMode = System.Web.UI.UpdatePanelUpdateMode.Conditional
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2646, 19529, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control60() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "            <tr>" & vbCrLf & "                <td>" & vbCrLf & "                    ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22175, 104, True})

        Return __ctrl
    End Function

    Private Function __BuildControl__control62() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22390, 32, True})

        Return __ctrl
    End Function

    Private Function __BuildControl__control63() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                <table style=""width: 782px; border-width: 0px;"">" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22490, 216, True})

        Return __ctrl
    End Function

    Private Function __BuildControllblMensaje3() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label
        Me.lblMensaje3 = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMensaje3"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Text = "RFC"
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22706, 154, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control64() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td align=""left"">" & vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22860, 152, True})

        Return __ctrl
    End Function

    Private Function __BuildControltxtRFC() As System.Web.UI.WebControls.TextBox

        Dim __ctrl As System.Web.UI.WebControls.TextBox

        __ctrl = New System.Web.UI.WebControls.TextBox
        Me.txtRFC = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtRFC"
        __ctrl.TabIndex = CType(0, Short)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(217.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 23012, 169, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control65() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 23181, 46, True})

        Return __ctrl
    End Function

    Private Function __BuildControlRFVRFC() As System.Web.UI.WebControls.RequiredFieldValidator

        Dim __ctrl As System.Web.UI.WebControls.RequiredFieldValidator

        __ctrl = New System.Web.UI.WebControls.RequiredFieldValidator
        Me.RFVRFC = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RFVRFC"
        __ctrl.ControlToValidate = "txtRFC"
        __ctrl.ErrorMessage = "*"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 23227, 177, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control66() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                            <br />" & vbCrLf & "                                        </td>" & vbCrLf & "                                        <td align=""right""></td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td colspan=""3"" align=""center"">" & vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 23404, 368, True})

        Return __ctrl
    End Function

    Private Function __BuildControllblMensaje2() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label
        Me.lblMensaje2 = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMensaje2"
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.ForeColor = System.Drawing.Color.Red
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 23772, 110, False})

        Return __ctrl
    End Function

    Private Function __BuildControlbtnAltaEmpresa() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As System.Web.UI.WebControls.LinkButton

        __ctrl = New System.Web.UI.WebControls.LinkButton
        Me.btnAltaEmpresa = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "btnAltaEmpresa"
        __ctrl.Text = "AQUI"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 23882, 81, False})

        Return __ctrl
    End Function

    Private Function __BuildControl__control67() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr style=""height: 100px;"">" & vbCrLf & "                                        <td colspan=""3"" align=""center"">" & vbCrLf & "                                           ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 23963, 273, True})

        Return __ctrl
    End Function

    Private Function __BuildControlbtnValidarRFC() As System.Web.UI.WebControls.Button

        Dim __ctrl As System.Web.UI.WebControls.Button

        __ctrl = New System.Web.UI.WebControls.Button
        Me.btnValidarRFC = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Font.Names = New String() {"Verdana"}
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Large
        __ctrl.ID = "btnValidarRFC"
        __ctrl.Text = "Continuar >>"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 24236, 107, False})

        Return __ctrl
    End Function

End Class
End Namespace
