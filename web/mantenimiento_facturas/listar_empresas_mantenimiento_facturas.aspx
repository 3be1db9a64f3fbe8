<%@ Page Title="" Language="C#" AutoEventWireup="false" MasterPageFile="~/MasterPage1.master"
    Inherits="listar_empresas_mantenimiento_facturas" CodeBehind="listar_empresas_mantenimiento_facturas.aspx.vb" %>

<asp:Content ID="Content1" ContentPlaceHolderID="ContentPlaceHolder1" runat="server">
    <asp:UpdatePanel ID="upBusqueda" runat="server" UpdateMode="Conditional">
        <ContentTemplate>

            <table class="TablaPrincipal" align="center">
                <tr>
                    <td align="middle">
                        <asp:Label ID="Titulo" runat="server">Mantenimiento a Facturas</asp:Label></td>
                </tr>
                <tr>
                    <td>
                        <table id="Table1" class="TablaSecVerde" align="center">
                            <tr bgcolor="#006600">
                                <td width="80%">Busqueda de Empresas</td>
                                <td width="20%"></td>
                            </tr>
                            <tr>
                                <td colspan="2">
                                    <table id="Table2" class="TablaAncha">
                                        <tr>
                                            <td height="60">Razon Social<br />
                                                Siglas<br />
                                                RFC</td>
                                            <td height="60" width="464">
                                                <asp:TextBox ID="txtBusqueda" runat="server" Columns="60" MaxLength="60" TabIndex="1"></asp:TextBox><br />
                                                <asp:CheckBox ID="chkEsporadicos" runat="server" Text="Mostrar Esporadicos" TabIndex="3" /></td>
                                            <td height="60">
                                                <asp:Button ID="BtnBuscar" runat="server" Text="Buscar" TabIndex="2" /></td>
                                        </tr>
                                        <tr>
                                            <td colspan="3">
                                                <hr>
                                            </td>
                                        </tr>
                                        <tr>
                                            <td colspan="3">
                                                <table class="TablaAncha">
                                                    <tr>
                                                        <td rowspan="2" width="10%">Serie</td>
                                                        <td rowspan="2" width="10%">
                                                            <asp:DropDownList ID="ddSerie" runat="server" DataValueField="NumSerie" DataTextField="Descripcion">
                                                            </asp:DropDownList></td>
                                                        <td width="30%" align="right">Factura Inicial</td>
                                                        <td width="30%">
                                                            <asp:TextBox ID="txtFacturaInicial" runat="server"></asp:TextBox>
                                                            <asp:RequiredFieldValidator ID="RFVFacturaInicial" runat="server" ErrorMessage="Factura Inicial es Requerido"
                                                                ControlToValidate="txtFacturaInicial" Display="None" ValidationGroup="BuscarFacturas"></asp:RequiredFieldValidator>
                                                            <asp:RangeValidator ID="RVFacturaInicial" runat="server" ErrorMessage="Factura Inicial no tiene el Formato Correcto"
                                                                ControlToValidate="txtFacturaInicial" MinimumValue="1" MaximumValue="99999999" Type="Integer" Display="None" ValidationGroup="BuscarFacturas"></asp:RangeValidator>
                                                            
                                                            <ajaxToolkit:ValidatorCalloutExtender ID="VCEFechaInicial1" TargetControlID="RFVFacturaInicial" runat="server" PopupPosition="Right" ClientIDMode="Static"></ajaxToolkit:ValidatorCalloutExtender>
                                                            <ajaxToolkit:ValidatorCalloutExtender ID="VCEFechaInicial2" TargetControlID="RVFacturaInicial" runat="server" PopupPosition="Right" ClientIDMode="Static"></ajaxToolkit:ValidatorCalloutExtender>

                                                        </td>
                                                        <td rowspan="2" width="20%">
                                                            <asp:Button ID="BtnBuscarFactura" runat="server" TabIndex="7" Text="Buscar Facturas" ValidationGroup="BuscarFacturas" /></td>
                                                    </tr>
                                                    <tr>
                                                        <td align="right">Factura Final</td>
                                                        <td>
                                                            <asp:TextBox ID="txtFacturaFinal" runat="server"></asp:TextBox>
                                                            <asp:RequiredFieldValidator ID="RFVFacturaFinal" runat="server" ErrorMessage="Factura Final es Requerido"
                                                                ControlToValidate="txtFacturaFinal" Display="None" ValidationGroup="BuscarFacturas"></asp:RequiredFieldValidator>
                                                            <asp:RangeValidator ID="RVFacturaFinal" runat="server" ErrorMessage="Factura Final no tiene el Formato Correcto"
                                                                ControlToValidate="txtFacturaFinal" MinimumValue="0" MaximumValue="99999999" Type="Integer" Display="None" ValidationGroup="BuscarFacturas"></asp:RangeValidator>

                                                            <ajaxToolkit:ValidatorCalloutExtender ID="VCEFechaFinal1" TargetControlID="RFVFacturaFinal" runat="server" PopupPosition="Right" ClientIDMode="Static"></ajaxToolkit:ValidatorCalloutExtender>
                                                            <ajaxToolkit:ValidatorCalloutExtender ID="VCEFechaFinal2" TargetControlID="RVFacturaFinal" runat="server" PopupPosition="Right" ClientIDMode="Static"></ajaxToolkit:ValidatorCalloutExtender>
                                                            <ajaxToolkit:ValidatorCalloutExtender ID="VCEFacturaInicialFinal" TargetControlID="CVFacturas" runat="server" PopupPosition="Right" ClientIDMode="Static"></ajaxToolkit:ValidatorCalloutExtender>
                                                        </td>
                                                    </tr>
                                                    <tr>
                                                        <td></td>
                                                        <td colspan="5" align="middle">
                                                            <asp:CompareValidator ID="CVFacturas" runat="server" ErrorMessage="La Factura Final debe ser Mayor que la Inicial"
                                                                ControlToCompare="txtFacturaInicial" ControlToValidate="txtFacturaFinal" Operator="GreaterThanEqual"
                                                                Type="Integer" Display="None" ValidationGroup="BuscarFacturas"></asp:CompareValidator></td>
                                                    </tr>
                                                </table>
                                            </td>
                                        </tr>
                                    </table>
                                </td>
                            </tr>
                        </table>
                    </td>
                </tr>
                <tr>
                    <td>
                        <hr>
                    </td>
                </tr>
                <tr>
                    <td height="250" valign="top" align="middle">
                        <asp:GridView ID="gvEmpresas" runat="server" DataKeyNames="NumEmpresa,EstadoOper"
                            PagerSettings-Mode="NumericFirstLast" PageSize="5" HorizontalAlign="Center"
                            Font-Names="Verdana" Font-Size="XSmall" Width="95%" AllowPaging="true" AutoGenerateColumns="false" ShowFooter="true"
                            OnPageIndexChanging="gvEmpresas_PageIndexChanging">
                            <HeaderStyle Font-Bold="true" Wrap="false" HorizontalAlign="Center" ForeColor="white"
                                BackColor="#000099" Font-Names="Verdana"></HeaderStyle>
                            <Columns>
                                <asp:BoundField DataField="Siglas" HeaderText="Nombre Corto">
                                    <HeaderStyle Width="10%"></HeaderStyle>
                                    <ItemStyle Font-Bold="true" HorizontalAlign="Center"></ItemStyle>
                                </asp:BoundField>
                                <asp:BoundField DataField="RazonSocial" HeaderText="Nombre">
                                    <HeaderStyle Width="55%"></HeaderStyle>
                                    <ItemStyle HorizontalAlign="Center"></ItemStyle>
                                </asp:BoundField>
                                <asp:BoundField DataField="RFC" HeaderText="RFC ">

                                    <HeaderStyle Width="10%"></HeaderStyle>

                                    <ItemStyle HorizontalAlign="Center"></ItemStyle>
                                </asp:BoundField>
                                <asp:BoundField DataField="Saldo" HeaderText="Saldo" DataFormatString="{0:c}">

                                    <HeaderStyle Width="10%"></HeaderStyle>

                                    <ItemStyle HorizontalAlign="Right"></ItemStyle>
                                </asp:BoundField>

                                <asp:BoundField DataField="TipoEmpresaDesc" HeaderText="Tipo Empresa">

                                    <HeaderStyle Width="5%"></HeaderStyle>

                                    <ItemStyle HorizontalAlign="Center"></ItemStyle>
                                </asp:BoundField>

                                <asp:TemplateField>
                                    <HeaderStyle Width="10%"></HeaderStyle>

                                    <ItemStyle HorizontalAlign="Center"></ItemStyle>

                                    <ItemTemplate>
                                        <asp:Button ID="btnElegir" runat="server" Text="Elegir" CommandName="Select" CommandArgument='<%# Eval("NumEmpresa")%>' />
                                    </ItemTemplate>
                                </asp:TemplateField>
                            </Columns>
                        </asp:GridView>
                    </td>
                </tr>
                <tr>
                    <td>&nbsp;</td>
                </tr>
                <tr>
                    <td>
                        <table class="TablaAngosta">
                            <tr>
                                <td bgcolor="#ffffff" height="1">&nbsp;&nbsp;</td>
                                <td><font size="1">Empresas Suspendidas por Facturas Vencidas</font></td>
                            </tr>
                            <tr>
                                <td bgcolor="#ff0000" height="1">&nbsp;&nbsp;</td>
                                <td><font size="1">Empresas Suspendidas</font></td>
                            </tr>
                        </table>
                    </td>
                </tr>
            </table>
        </ContentTemplate>
    </asp:UpdatePanel>
    <asp:UpdateProgress ID="upProgress" runat="server" DisplayAfter="0">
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
    </asp:UpdateProgress>
</asp:Content>
