' Builds the control tree for the master page at ~/MasterPage1.master in code. The tree is an HTML
' shell with a head holding a title and stylesheets, and a body holding a server form with a
' script manager, a three-cell header table, a message label and one content placeholder.
' FrameworkInitialize points the page at a string resource that the constructor caches once per
' class, then calls __BuildControlTree, which runs the __BuildControl functions depth first. Each
' of those functions creates one control, stores it in the matching base-class field when it has
' an ID, and adds it to its parent through IParserAccessor. Fixed markup is taken either from
' literals or from offset/length slices of the cached resource, and __Renderbdy writes the body's
' inner content by interleaving resource slices, session and request values, and the rendered
' form.
Imports System.Runtime.CompilerServices
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <CompilerGlobalScope()>
    Partial Public Class masterpage1_master
        Inherits Global.MasterPage1

        ''' <summary>
        ''' Backing store for Template_ContentPlaceHolder1. __BuildControlContentPlaceHolder1
        ''' overwrites it from ContentTemplates whenever that dictionary exists, so a value set
        ''' through the property only survives when no content templates were supplied.
        ''' </summary>
        Private __Template_ContentPlaceHolder1 As ITemplate
        ''' <summary>
        ''' Shared by every instance of the class; it flips to True once the string resource has
        ''' been read and stored.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' The string resource read on the first construction and reused by all later instances;
        ''' FrameworkInitialize hands it to SetStringResourcePointer.
        ''' </summary>
        Private Shared __stringResource As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            ' Ties the instance to its markup file's app-relative path.
            Me.AppRelativeVirtualPath = "~/MasterPage1.master"
            ' The flag is set only after ReadStringResource returns, so if that call throws, the
            ' flag stays False and the next construction tries again.
            If Not masterpage1_master.__initialized Then
                masterpage1_master.__stringResource = Me.ReadStringResource()
                masterpage1_master.__initialized = True
            End If
            ' Registers the placeholder name so a content page can supply a template for it; here
            ' it is lower case, while the control ID and the ContentTemplates key below use mixed
            ' case.
            Me.ContentPlaceHolders.Add("contentplaceholder1")
        End Sub

        ''' <summary>
        ''' TemplateInstance.Single means the template is instantiated once, so controls inside the
        ''' supplied content can be reached as single instances rather than per repeated item; the
        ''' container type is MasterPage.
        ''' </summary>
        <TemplateInstance(TemplateInstance.Single)>
        <TemplateContainer(GetType(MasterPage))>
        Public Overridable Property Template_ContentPlaceHolder1() As ITemplate
            Get
                Return Me.__Template_ContentPlaceHolder1
            End Get
            Set(ByVal value As ITemplate)
                Me.__Template_ContentPlaceHolder1 = value
            End Set
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            Dim title As HtmlTitle = New HtmlTitle()
            Dim parser As IParserAccessor = CType(title, IParserAccessor)
            ' The page title is a literal child of the title element, not a Text property.
            parser.AddParsedSubObject(New LiteralControl(".:Facturas Electronicas:."))
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim link As HtmlLink = New HtmlLink()
            ' Root-relative paths fix the application at the /facturas virtual directory; moving
            ' the site to another path means changing every such href and script path in this
            ' class.
            link.Href = "/facturas/css/Estilo.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As HtmlLink = New HtmlLink()
            ' Unlike the first stylesheet link, the three panel stylesheets also carry an explicit
            ' type attribute.
            link.Href = "/facturas/SpryAssets/SpryAccordion.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim link As HtmlLink = New HtmlLink()
            link.Href = "/facturas/SpryAssets/SpryCollapsiblePanel.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim link As HtmlLink = New HtmlLink()
            link.Href = "/facturas/SpryAssets/SpryTabbedPanels.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            ' Children are appended in render order: title, four stylesheet links, then one
            ' resource slice that closes out the head content.
            Dim head As HtmlHead = New HtmlHead("head")
            Dim title As HtmlTitle = Me.__BuildControl__control3()
            Dim link1 As HtmlLink
            Dim link2 As HtmlLink
            Dim link3 As HtmlLink
            Dim link4 As HtmlLink
            Dim parser As IParserAccessor = CType(head, IParserAccessor)
            parser.AddParsedSubObject(title)
            link1 = Me.__BuildControl__control4()
            parser.AddParsedSubObject(link1)
            link2 = Me.__BuildControl__control5()
            parser.AddParsedSubObject(link2)
            link3 = Me.__BuildControl__control6()
            parser.AddParsedSubObject(link3)
            link4 = Me.__BuildControl__control7()
            parser.AddParsedSubObject(link4)
            ' Slice at offset 0, 392 characters long, flagged ASCII-only. Each later slice starts
            ' where the previous one ends: 0+392=392, 392+272=664, 664+4094=4758, and so on
            ' through __Renderbdy, so changing one length shifts every later offset.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 392, True))
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As ScriptReference
            Dim script As ScriptReference = New ScriptReference()
            ' Each ScriptReference only carries a path; the references are collected into the
            ' manager's composite script in __BuildControl__control9.
            script.Path = "/facturas/Scripts/jquery.js"
            Return script
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As ScriptReference
            Dim script As ScriptReference = New ScriptReference()
            script.Path = "/facturas/Scripts/jquery.dataTables.min.js"
            Return script
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As ScriptReference
            Dim script As ScriptReference = New ScriptReference()
            script.Path = "/facturas/Scripts/jquery-ui-1.8.15.custom.min.js"
            Return script
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As ScriptReference
            Dim script As ScriptReference = New ScriptReference()
            script.Path = "/facturas/Scripts/funciones.js"
            Return script
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As ScriptReference
            Dim script As ScriptReference = New ScriptReference()
            script.Path = "/facturas/Scripts/FixFocus.js"
            Return script
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As ScriptReference
            Dim script As ScriptReference = New ScriptReference()
            script.Path = "/facturas/Scripts/jquery.thickbox.js"
            Return script
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As ScriptReference
            Dim script As ScriptReference = New ScriptReference()
            script.Path = "/facturas/Scripts/jquery.fancybox-1.3.4.js"
            Return script
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As ScriptReference
            Dim script As ScriptReference = New ScriptReference()
            script.Path = "/facturas/Scripts/jquery.maskedinput-1.2.2.min.js"
            Return script
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As ScriptReferenceCollection)
            ' The add order is the order the scripts are listed: jquery.js comes first, so the
            ' jQuery plugins after it find jQuery already loaded.
            Dim script1 As ScriptReference = Me.__BuildControl__control10()
            __ctrl.Add(script1)
            Dim script2 As ScriptReference = Me.__BuildControl__control11()
            __ctrl.Add(script2)
            Dim script3 As ScriptReference = Me.__BuildControl__control12()
            __ctrl.Add(script3)
            Dim script4 As ScriptReference = Me.__BuildControl__control13()
            __ctrl.Add(script4)
            Dim script5 As ScriptReference = Me.__BuildControl__control14()
            __ctrl.Add(script5)
            Dim script6 As ScriptReference = Me.__BuildControl__control15()
            __ctrl.Add(script6)
            Dim script7 As ScriptReference = Me.__BuildControl__control16()
            __ctrl.Add(script7)
            Dim script8 As ScriptReference = Me.__BuildControl__control17()
            __ctrl.Add(script8)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As CompositeScriptReference)
            ' Fills the Scripts collection of the manager's CompositeScript, which is passed in
            ' from __BuildControlTSM.
            Me.__BuildControl__control9(__ctrl.Scripts)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlTSM() As Global.AjaxControlToolkit.ToolkitScriptManager
            Dim manager As Global.AjaxControlToolkit.ToolkitScriptManager = New Global.AjaxControlToolkit.ToolkitScriptManager()
            ' The base-class field is assigned before configuration, so it refers to this same
            ' instance from the start.
            Me.TSM = manager
            ' The theme skin is applied before the explicit property settings below, so those
            ' settings win over anything the skin sets; the labels follow the same pattern.
            manager.ApplyStyleSheetSkin(Me.Page)
            manager.ID = "TSM"
            ' Browser history support for partial postbacks is turned on, and the secure-history
            ' flag is set so the history state is not kept in plain form.
            manager.EnableHistory = True
            manager.EnableSecureHistoryState = True
            manager.ScriptMode = ScriptMode.Release
            manager.EnableScriptGlobalization = True
            ' The timeout is in seconds, so an asynchronous postback may run for 600 s, that is 10
            ' minutes, before the client gives up.
            manager.AsyncPostBackTimeout = 600
            ' The toolkit's own script combining is off, so toolkit scripts are requested
            ' separately.
            manager.CombineScripts = False
            ' The eight site scripts are attached to the manager's composite script instead of
            ' being placed as separate script tags.
            Me.__BuildControl__control8(manager.CompositeScript)
            Return manager
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            cell.VAlign = "top"
            cell.Align = "center"
            Dim parser As IParserAccessor = CType(cell, IParserAccessor)
            ' The logo is plain HTML inside the literal, not a server control, so its id attribute
            ' is fixed text and does not change with naming containers.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <img alt=""Logo"" id=""ctl00_imgLogo"" width=""200"" src=""/facturas/design/efactura_logo.jpg"" style=""border-width: 0px;"" /><br />" & vbCrLf & "                            "))
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblRazonSocial() As Label
            Dim lbl As Label = New Label()
            ' Each label is stored in its base-class field so code on MasterPage1 can set its
            ' text; the label renders empty until that happens.
            Me.lblRazonSocial = lbl
            lbl.ApplyStyleSheetSkin(Me.Page)
            lbl.ID = "lblRazonSocial"
            lbl.Font.Bold = True
            lbl.Font.Names = New String() {"Verdana"}
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblCiudad() As Label
            Dim lbl As Label = New Label()
            Me.lblCiudad = lbl
            lbl.ApplyStyleSheetSkin(Me.Page)
            lbl.ID = "lblCiudad"
            lbl.Font.Names = New String() {"Verdana"}
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblEstado() As Label
            Dim lbl As Label = New Label()
            Me.lblEstado = lbl
            lbl.ApplyStyleSheetSkin(Me.Page)
            lbl.ID = "lblEstado"
            lbl.Font.Names = New String() {"Verdana"}
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblTelefono() As Label
            Dim lbl As Label = New Label()
            Me.lblTelefono = lbl
            lbl.ApplyStyleSheetSkin(Me.Page)
            lbl.ID = "lblTelefono"
            lbl.Font.Bold = True
            lbl.Font.Names = New String() {"Verdana"}
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblFax() As Label
            Dim lbl As Label = New Label()
            Me.lblFax = lbl
            lbl.ApplyStyleSheetSkin(Me.Page)
            lbl.ID = "lblFax"
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Bold = True
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblBDs() As Label
            Dim lbl As Label = New Label()
            Me.lblBDs = lbl
            lbl.ApplyStyleSheetSkin(Me.Page)
            lbl.ID = "lblBDs"
            lbl.Font.Bold = False
            lbl.Font.Names = New String() {"Verdana"}
            ' FontUnit.Smaller gives a size relative to the parent font, not a fixed point size.
            lbl.Font.Size = FontUnit.Smaller
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblUbicacion() As Label
            Dim lbl As Label = New Label()
            Me.lblUbicacion = lbl
            lbl.ApplyStyleSheetSkin(Me.Page)
            lbl.ID = "lblUbicacion"
            lbl.Font.Names = New String() {"Verdana"}
            lbl.Font.Size = FontUnit.Smaller
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            cell.VAlign = "top"
            Dim razonSocial As Label
            Dim ciudad As Label
            Dim estado As Label
            Dim telefono As Label
            Dim fax As Label
            Dim bds As Label
            Dim ubicacion As Label
            Dim parser As IParserAccessor = CType(cell, IParserAccessor)
            ' The cell holds a nested table with three rows: the name label, then city, state,
            ' phone and fax, then lblBDs and lblUbicacion side by side.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <table>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
            razonSocial = Me.__BuildControllblRazonSocial()
            parser.AddParsedSubObject(razonSocial)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
            ciudad = Me.__BuildControllblCiudad()
            parser.AddParsedSubObject(ciudad)
            ' The comma written between the city and state labels is literal text.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            ," & vbCrLf & "                                        "))
            estado = Me.__BuildControllblEstado()
            parser.AddParsedSubObject(estado)
            ' Resource slice at offset 392, 272 characters long, placed between the state label
            ' and the phone label; the next slice starts at 392+272=664.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(392, 272, True))
            telefono = Me.__BuildControllblTelefono()
            parser.AddParsedSubObject(telefono)
            ' The fax caption is literal markup using the style1 class, placed between the phone
            ' and fax labels.
            parser.AddParsedSubObject(New LiteralControl("<span class=""style1"">, Fax.:</span>"))
            fax = Me.__BuildControllblFax()
            parser.AddParsedSubObject(fax)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
            bds = Me.__BuildControllblBDs()
            parser.AddParsedSubObject(bds)
            ' The non-breaking space keeps lblBDs and lblUbicacion apart on the same line.
            parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "                                        "))
            ubicacion = Me.__BuildControllblUbicacion()
            parser.AddParsedSubObject(ubicacion)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </table>" & vbCrLf & "                            "))
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlimgCerrar() As HtmlImage
            Dim img As HtmlImage = New HtmlImage()
            Me.imgCerrar = img
            img.Alt = "Cerrar"
            img.ID = "imgCerrar"
            img.Src = "/facturas/design/BotonCerrar.jpg"
            ' The close behaviour is only a client-side onclick attribute; clicking the image
            ' raises no server event.
            CType(img, IAttributeAccessor).SetAttribute("onclick", "window.close();")
            Return img
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            cell.VAlign = "top"
            cell.Align = "right"
            Dim img As HtmlImage
            Dim parser As IParserAccessor = CType(cell, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            img = Me.__BuildControlimgCerrar()
            parser.AddParsedSubObject(img)
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As HtmlTableCellCollection)
            ' Cells are added in column order: logo on the left, details in the middle, close
            ' button on the right.
            Dim cell1 As HtmlTableCell = Me.__BuildControl__control21()
            __ctrl.Add(cell1)
            Dim cell2 As HtmlTableCell = Me.__BuildControl__control22()
            __ctrl.Add(cell2)
            Dim cell3 As HtmlTableCell = Me.__BuildControl__control23()
            __ctrl.Add(cell3)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlTableRow
            Dim row As HtmlTableRow = New HtmlTableRow()
            Me.__BuildControl__control20(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As HtmlTableRowCollection)
            ' The header table has exactly one row, made of the three cells built above.
            Dim row As HtmlTableRow = Me.__BuildControl__control19()
            __ctrl.Add(row)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltblCabecera() As HtmlTable
            Dim table As HtmlTable = New HtmlTable()
            Me.tblCabecera = table
            ' The width is set as the string "100%", the HTML attribute value.
            table.Width = "100%"
            table.ID = "tblCabecera"
            Me.__BuildControl__control18(table.Rows)
            Return table
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblMensajeMaster() As Label
            Dim lbl As Label = New Label()
            ' The label gets no text or styling here, only its ID and skin; it renders in its own
            ' row under the header table.
            Me.lblMensajeMaster = lbl
            lbl.ApplyStyleSheetSkin(Me.Page)
            lbl.ID = "lblMensajeMaster"
            Return lbl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlContentPlaceHolder1() As ContentPlaceHolder
            Dim placeHolder As ContentPlaceHolder = New ContentPlaceHolder()
            Me.ContentPlaceHolder1 = placeHolder
            placeHolder.ID = "ContentPlaceHolder1"
            ' ContentTemplates is Nothing when no content templates were passed in; in that case
            ' any template already set through the property is kept.
            If Me.ContentTemplates IsNot Nothing Then
                Me.__Template_ContentPlaceHolder1 = CType(Me.ContentTemplates("ContentPlaceHolder1"), ITemplate)
            End If
            If Me.__Template_ContentPlaceHolder1 IsNot Nothing Then
                ' When a template is present, the content page's controls are created inside the
                ' placeholder.
                Me.InstantiateInContentPlaceHolder(placeHolder, Me.__Template_ContentPlaceHolder1)
            Else
                Dim parser As IParserAccessor = CType(placeHolder, IParserAccessor)
                ' With no template, the placeholder only holds whitespace, so it renders as empty
                ' space.
                parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            End If
            Return placeHolder
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim form As HtmlForm = New HtmlForm()
            Me.form1 = form
            form.ID = "form1"
            ' The background image path is also root-relative to /facturas.
            CType(form, IAttributeAccessor).SetAttribute("style", "width: 100%; background-image: url('/facturas/design/wm_fondo_sl.jpg'); background-repeat: no-repeat")
            Dim manager As Global.AjaxControlToolkit.ToolkitScriptManager
            Dim table As HtmlTable
            Dim mensaje As Label
            Dim placeHolder As ContentPlaceHolder
            Dim parser As IParserAccessor = CType(form, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            ' The script manager is the first server control in the form, ahead of the header, the
            ' message label and the placeholder content, so any control inside the content that
            ' needs it finds it already present.
            manager = Me.__BuildControlTSM()
            parser.AddParsedSubObject(manager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <table width=""100%"" border=""0"" cellpadding=""0"" cellspacing=""0"">" & vbCrLf & "            <tr>" & vbCrLf & "                <td align=""left"">" & vbCrLf & "                    "))
            table = Me.__BuildControltblCabecera()
            parser.AddParsedSubObject(table)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "            <tr>" & vbCrLf & "                <td align=""left"">" & vbCrLf & "                    "))
            mensaje = Me.__BuildControllblMensajeMaster()
            parser.AddParsedSubObject(mensaje)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "        </table>" & vbCrLf & "        <div style=""height: auto; width: 100%; border-width: 0px;"">" & vbCrLf & "            "))
            placeHolder = Me.__BuildControlContentPlaceHolder1()
            parser.AddParsedSubObject(placeHolder)
            ' Resource slice at offset 664, 4094 characters long, closing the form's markup after
            ' the placeholder; 664+4094=4758 is where __Renderbdy picks up.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(664, 4094, True))
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbdy() As HtmlGenericControl
            Dim body As HtmlGenericControl = New HtmlGenericControl("body")
            Me.bdy = body
            body.ID = "bdy"
            Dim form As HtmlForm = Me.__BuildControlform1()
            Dim parser As IParserAccessor = CType(body, IParserAccessor)
            parser.AddParsedSubObject(form)
            ' The delegate takes over rendering of the body's inner content, so the form added
            ' above is written only where __Renderbdy calls RenderControl on it.
            body.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Renderbdy))
            Return body
        End Function

        Private Sub __Renderbdy(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            ' Slice at offset 4758, 503 characters long; it ends at 5261, where the next slice
            ' begins.
            Me.WriteUTF8ResourceString(__w, 4758, 503, True)
            ' The session value is written twice into the script text as its string form; a
            ' missing value writes nothing, leaving the surrounding script text adjacent.
            __w.Write(Me.Session("defaultTab"))
            ' Literal script text written between the two session values.
            __w.Write(";" & vbCrLf & "            //alert(def);" & vbCrLf & "            this.element = this.getElement(element);" & vbCrLf & "            this.defaultTab = def; //")
            __w.Write(Me.Session("defaultTab"))
            ' Slice at offset 5261, 12514 characters long; 5261+12514=17775 is the offset of the
            ' optional slice below.
            Me.WriteUTF8ResourceString(__w, 5261, 12514, True)
            ' The request indexer searches the query string, form, cookies and server variables;
            ' when acercade is absent the value is Nothing, which does not equal "1", so the
            ' 412-character slice is skipped.
            If Me.Request("acercade") = "1" Then
                Me.WriteUTF8ResourceString(__w, 17775, 412, True)
            End If
            ' Controls(0) is the form, the only child added in __BuildControlbdy; without this
            ' call the form and everything in it would not render.
            parameterContainer.Controls(0).RenderControl(__w)
            ' The final slice, offset 17775+412=18187 and 1076 characters long, is the only one
            ' passed False for ASCII-only, so it may hold non-ASCII text that is written as UTF-8.
            Me.WriteUTF8ResourceString(__w, 18187, 1076, False)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As masterpage1_master)
            Dim head As HtmlHead
            Dim body As HtmlGenericControl
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' The doctype and opening html tag are plain literals; the head and body that follow
            ' are server controls.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = Me.__BuildControl__control2()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            body = Me.__BuildControlbdy()
            parser.AddParsedSubObject(body)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' The base initialization runs first.
            MyBase.FrameworkInitialize()
            ' The resource pointer must be set before the tree is built, because the resource
            ' slice calls read from it; without it those calls would have no resource to read.
            Me.SetStringResourcePointer(masterpage1_master.__stringResource, 0)
            Me.__BuildControlTree(Me)
        End Sub
    End Class
End Namespace
