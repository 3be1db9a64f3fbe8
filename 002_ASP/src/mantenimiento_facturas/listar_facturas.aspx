<%@ Page Language="VB" MasterPageFile="~/MasterPage1.master" AutoEventWireup="false" CodeFile="listar_facturas.aspx.vb" Inherits="listar_facturas" %>

<asp:Content ID="Content1" ContentPlaceHolderID="ContentPlaceHolder1" runat="Server">
    <table class="TablaPrincipal" align="center">
        <tr>
            <td colspan="2" align="middle">
                <asp:Label ID="Titulo" runat="server">Mantenimiento a Facturas</asp:Label></td>
        </tr>
        <tr>
            <td>
                <fieldset style="height:60px">
                    <legend>Empresa</legend>
                    <table id="Table2" runat="server" class="TablaAncha" align="center">
                        <tr>
                            <td>
                                <asp:Label ID="lblRazonSocial" runat="server" Font-Bold="true"></asp:Label></td>
                            <td>
                                <asp:Label ID="lblSiglas" runat="server" Font-Bold="true"></asp:Label></td>
                        </tr>
                        <tr>
                            <td>
                                <asp:Label ID="lblRFC" runat="server" Font-Bold="true"></asp:Label></td>
                            <td>
                                <input value="Cambiar" type="button" onclick="location = '/facturas/mantenimiento_facturas/listar_empresas_mantenimiento_facturas.aspx'"/>
                                </td>
                        </tr>
                    </table>
                </fieldset>
            </td>
            <td>
                <atlas:UpdatePanel ID="uppBusqueda" runat="server" UpdateMode="Conditional">
                    <ContentTemplate>
                        <fieldset style="vertical-align:central; height:60px">
                            <legend>Búsqueda de Facturas</legend>
                            <table class="TablaAncha" style="width: 100%">
                                <tr>
                                    <td style="font-weight:bold">Serie</td>
                                    <td>
                                        <asp:DropDownList ID="ddlNumSerie" runat="server" 
                                            DataTextField="DescripcionNumFactura" DataValueField="NumSerie"></asp:DropDownList></td>
                                    <td style="font-weight:bold">Factura Inicial</td>
                                    <td>
                                        <asp:TextBox ID="txtFacturaInicial" runat="server" Width="80"></asp:TextBox>
                                        <asp:RequiredFieldValidator ID="RFVFacturaInicial" runat="server" Display="None" 
                                            ErrorMessage="Factura Inicial es Requerido" ControlToValidate="txtFacturaInicial"></asp:RequiredFieldValidator>
                                        <asp:RangeValidator ID="RVFacturaInicial" runat="server" ControlToValidate="txtFacturaInicial" Display="None" 
                                            ErrorMessage="Factura Inicial no tiene el Formato Correcto" Type="Integer" 
                                            MinimumValue="1" MaximumValue="99999999"></asp:RangeValidator>
                                        <atlas:ValidatorCalloutExtender ID="VCEFechaInicial1" runat="server" TargetControlID="RFVFacturaInicial" ClientIDMode="Static" PopupPosition="Right"></atlas:ValidatorCalloutExtender>
                                        <atlas:ValidatorCalloutExtender ID="VCEFechaInicial2" runat="server" TargetControlID="RVFacturaInicial" ClientIDMode="Static" PopupPosition="Right"></atlas:ValidatorCalloutExtender>
                                    </td>
                                    <td style="font-weight:bold">Factura Final</td>
                                    <td>
                                        <asp:TextBox ID="txtFacturaFinal" runat="server" Width="80"></asp:TextBox>
                                        <asp:RequiredFieldValidator ID="RFVFacturaFinal" runat="server" Display="None" 
                                            ErrorMessage="Factura Final es Requerido" ControlToValidate="txtFacturaFinal"></asp:RequiredFieldValidator>
                                        <asp:RangeValidator ID="RVFacturaFinal" runat="server" ControlToValidate="txtFacturaFinal" Display="None" 
                                            ErrorMessage="Factura Final no tiene el Formato Correcto" Type="Integer" 
                                            MinimumValue="0" MaximumValue="99999999"></asp:RangeValidator></td>
                                        <asp:CompareValidator ID="CVFacturas" runat="server" Display="None" 
                                        ErrorMessage="La Factura Final debe ser Mayor que la Inicial" 
                                        ControlToValidate="txtFacturaFinal" Type="Integer" 
                                        Operator="GreaterThanEqual" ControlToCompare="txtFacturaInicial"></asp:CompareValidator>
                                        <atlas:ValidatorCalloutExtender ID="VCEFechaFinal1" runat="server" TargetControlID="RFVFacturaFinal" ClientIDMode="Static" PopupPosition="Left"></atlas:ValidatorCalloutExtender>
                                        <atlas:ValidatorCalloutExtender ID="VCEFechaFinal2" runat="server" TargetControlID="RVFacturaFinal" ClientIDMode="Static" PopupPosition="Left"></atlas:ValidatorCalloutExtender>
                                        <atlas:ValidatorCalloutExtender ID="VCEFacturaInicialFinal" runat="server" TargetControlID="CVFacturas" ClientIDMode="Static" PopupPosition="Right"></atlas:ValidatorCalloutExtender>
                                    <td>
                                        <asp:Button ID="BtnBuscarFactura" runat="server" Text="Buscar Factura" TabIndex="7" /></td>
                                </tr>
                                <tr>
                                    <td colspan="7">
                                        </td>
                                </tr>
                            </table>

                        </fieldset>
                    </ContentTemplate>
                </atlas:UpdatePanel>
            </td>
        </tr>
        <tr>
            <td colspan="2" align="middle" style=" vertical-align:top; height:352px">
                <atlas:UpdatePanel ID="upFacturas" runat="server" UpdateMode="Conditional">
                    <ContentTemplate>
                        <asp:GridView ID="GvFacturas" runat="server" Font-Names="Verdana" DataKeyNames="NumFactura,NumSerie,Cancelada,Adeudo,TipoFactura,NumEmpresa,SerieElectronica,VerificadaCFD,VerificadaCCFD,NombreArchivo,EnviadoPorCorreo,NumUsuario,ErrorFacturaElectronica,Fecha_Emision" Font-Size="X-Small" AllowPaging="True" PagerSettings-Mode="NumericFirstLast" AutoGenerateColumns="False" HorizontalAlign="Center" Width="100%" ShowFooter="true" EmptyDataText="No se encontro ninguna Factura">
                            <HeaderStyle BackColor="#000099" Font-Bold="True" Wrap="False" HorizontalAlign="Center" ForeColor="White" Font-Names="Verdana" />
                            <Columns>
                                <asp:TemplateField HeaderText="">
                                    <ItemStyle Width="34px"></ItemStyle>
                                    <ItemTemplate>
                                        <asp:Label ID="lblCorreoEnviado" runat="server" Text=""></asp:Label>
                                    </ItemTemplate>
                                </asp:TemplateField>
                                <asp:TemplateField HeaderText="RefID">
                                    <HeaderStyle Width="70px" />
                                    <ItemStyle HorizontalAlign="Center" />
                                    <ItemTemplate>
                                        <asp:Label ID="lblRefID" runat="server" Font-Bold="true" Text='<%# DataBinder.Eval(Container, "DataItem.RefID")%>'></asp:Label>
                                    </ItemTemplate>
                                </asp:TemplateField>
                                <asp:TemplateField HeaderText="Folio">
                                    <HeaderStyle Width="70px" />
                                    <ItemStyle HorizontalAlign="Center" />
                                    <ItemTemplate>
                                        <asp:Label ID="lblFolio" runat="server" Font-Bold="true" Text='<%# DataBinder.Eval(Container, "DataItem.Folio")%>'></asp:Label>
                                    </ItemTemplate>
                                </asp:TemplateField>
                                <asp:BoundField DataField="Concepto" HeaderText="Concepto">
                                    <ItemStyle HorizontalAlign="Center" />
                                </asp:BoundField>
                                <asp:TemplateField HeaderText="Adeudo">
                                    <HeaderStyle Width="100px" />
                                    <ItemStyle HorizontalAlign="Right" />
                                    <ItemTemplate>
                                        <asp:Label ID="lblAdeudo" runat="server" Text='<%# Eval("Adeudo","{0:c}")%>'></asp:Label>
                                    </ItemTemplate>
                                </asp:TemplateField>
                                <asp:BoundField DataField="Monto" HeaderText="Monto" DataFormatString="{0:c}">
                                    <HeaderStyle Width="100px" />
                                    <ItemStyle HorizontalAlign="Right" />
                                </asp:BoundField>
                                <asp:TemplateField>
                                    <ItemStyle Width="28px" HorizontalAlign="Center"></ItemStyle>
                                    <ItemTemplate>
                                        <asp:ImageButton ID="ibXML" runat="server" Height="25px" CommandName="XML" ImageUrl="/facturas/design/xmlFile2.png" />
                                    </ItemTemplate>
                                </asp:TemplateField>
                                <asp:TemplateField>
                                    <ItemStyle Width="28px" HorizontalAlign="Center"></ItemStyle>
                                    <ItemTemplate>
                                        <asp:ImageButton ID="ibPDF" runat="server" Height="25px" CommandName="PDF" ImageUrl="/facturas/design/pdFile1.png"/>
                                    </ItemTemplate>
                                </asp:TemplateField>
                                <asp:TemplateField>
                                    <ItemStyle Width="28px" Height="27px" HorizontalAlign="Center"></ItemStyle>
                                    <ItemTemplate>
                                        <asp:ImageButton ID="ibXMLSinAddenda" runat="server" 
                                            CommandName="XMLSinAddenda" 
                                            ImageUrl="/facturas/design/xmlFile2.png" Width="25px"/>
                                    </ItemTemplate>
                                </asp:TemplateField>
                            </Columns>
                            <PagerStyle />
                        </asp:GridView>
                    </ContentTemplate>
                    <Triggers>
                        <asp:PostBackTrigger ControlID="GvFacturas"/>
                    </Triggers>
                </atlas:UpdatePanel>
            </td>
        </tr>
        <tr>
            <td colspan="2">
                <table class="TablaAngosta">
                    <tr>
                        <td bgcolor="LightSteelBlue" height="1">&nbsp;&nbsp;</td>
                        <td><font size="1">Factura Electronica Certificada</font></td>
                    </tr>
                    <tr>
                        <td bgcolor="Pink" height="1">&nbsp;&nbsp;</td>
                        <td><font size="1">Factura Electronica NO Certificada</font></td>
                    </tr>
                    <tr>
                        <td bgcolor="Purple" height="1">&nbsp;&nbsp;</td>
                        <td><font size="1">Factura Electronica Cancelada NO Certificada </font></td>
                    </tr>
                </table>
            </td>
        </tr>
    </table>

    <atlas:UpdateProgress ID="upProgress" runat="server" DisplayAfter="0">
        <ProgressTemplate>
            <div id="overlay">
                <div id="modalprogress">
                    <div id="theprogress">
                        <center>
                            <table border="0" cellpadding="0" cellspacing="0">
                                <tr>
                                    <td align="center">Por Favor Espere...</td>
                                </tr>
                                <tr>
                                    <td>
                                        <img src="/facturas/design/Cargando.gif" style="border-width: 0px;" alt="" /></td>
                                </tr>
                            </table>
                        </center>
                    </div>
                </div>
            </div>
        </ProgressTemplate>
     </atlas:UpdateProgress>
</asp:Content>
