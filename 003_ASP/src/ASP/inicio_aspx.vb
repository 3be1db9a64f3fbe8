' Builds the page served at ~/inicio.aspx on top of the inicio class. It records the files the
' page depends on once per process, attaches MasterPage1.master, and fills the master's
' ContentPlaceHolder1 with a single link to the invoice list. FrameworkInitialize sets the order:
' base setup first, then the control tree, then dependency registration, then input validation.
' Each literal built for the content is also passed to an optional Page Inspector tracing helper,
' which is found by reflection and skipped when its assembly cannot be loaded.
Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class inicio_aspx
        Inherits Global.inicio

        ''' <summary>
        ''' Shared by all instances, so only the first constructor builds the dependency list; it is
        ''' set after __fileDependencies so later instances find the list filled.
        ''' </summary>
        Private Shared __initialized As Boolean
        Private Shared __fileDependencies As Object
        ''' <summary>
        ''' Resolved once, when the class is first used; it stays Nothing if the tracing assembly is
        ''' absent, and then every trace call does nothing.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/inicio.aspx"
            If Not __initialized Then
                ' New String(4) gives five slots, indexes 0 to 4, one for each file below.
                Dim dependencies As String() = New String(4) {}
                dependencies(0) = "~/inicio.aspx"
                dependencies(1) = "~/cuadro_acerca.asp"
                dependencies(2) = "~/MasterPage1.master"
                dependencies(3) = "~/MasterPage1.master.vb"
                dependencies(4) = "~/inicio.aspx.vb"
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

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As System.Web.UI.LiteralControl
            Dim literal As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "    <a href=""/facturas/mantenimiento_facturas/listar_solo_facturas.aspx"" >FACTURAS</a>" & vbCrLf)
            literal.TemplateControl = Me
            ' Five arguments for SetTraceData: the literal, no parent, then the fixed values
            ' below, passed through unchanged.
            Dim traceData As Object() = New Object(4) {}
            traceData(0) = literal
            traceData(1) = Nothing
            traceData(2) = 229
            traceData(3) = 90
            traceData(4) = True
            Me.__PageInspector_SetTraceData(traceData)
            Return literal
        End Function

        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
            ' With False, False a missing type returns Nothing instead of throwing, and the name
            ' match is case-sensitive.
            Dim helperType As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=2.3.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                ' Called with no target object, so SetTraceData must be a static method.
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As System.Web.UI.Control)
            Dim literal As System.Web.UI.LiteralControl = __BuildControl__control2()
            ' Adding the literal as a parsed child places it in the content container the same way
            ' markup would be.
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As inicio_aspx)
            __ctrl.Title = ""
            __ctrl.MasterPageFile = "~/MasterPage1.master"
            InitializeCulture()
            ' Only a delegate is stored here; __BuildControlContent1 runs later, when the master
            ' page instantiates ContentPlaceHolder1.
            AddContentTemplate("ContentPlaceHolder1", New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControlContent1)))
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            __BuildControlTree(Me)
            ' Registers the shared list from the constructor, so a change to any listed file
            ' invalidates the cached page.
            AddWrappedFileDependencies(__fileDependencies)
            ' Marks the request collections for validation, so suspicious input raises an
            ' exception when it is first read.
            Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1005266328
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
