' Reads three settings from the local machine registry when the application starts, builds a
' shared station object, and caches lookup tables (series, taxes, payment forms, states) in
' Application state for every session to use. Each of the first three table loaders queries the
' main database. When a second database name is configured, it also queries that one and merges
' the main result into it. The registry values must be stored first, because the station builder
' and every loader read them back from Application state.
Imports System.Web.SessionState
Imports System.Web.UI.WebControls
Imports System.Web.Profile
Imports Microsoft.Win32

Namespace ASP
Public Class global_asax
    Inherits System.Web.HttpApplication

    Public Sub Application_Start(sender As Object, e As EventArgs)

        ' ESTAS FUNCIONES SE DEBE CORREN ANTES DE CUALQUIER CARGA A LA PAGINA

        Application("BaseDatos") = Leer("BaseDatos").ToUpper()
        Application("BaseDatosC") = Leer("BaseDatosC").ToUpper()
        Application("ServidorSQL") = Leer("ServidorSQL").ToUpper()

        ' The station object is built before the table loaders run.
        CreaObjetoEstacion()
        CargaSeries()
        CargaImpuestos()
        CargarFormaPago()
        CargarEstados()

    End Sub

    'ESTA SOLO SE EJECUTA UNA VEZ
    Protected Sub CargaSeries()

        Dim fc As factSeries
        fc = New factSeries(Application("BaseDatos").ToString, Application("ServidorSQL").ToString)

        ' The table is cached only when the call returns True; otherwise the Application key stays
        ' unset.
        If fc.GetSeriesFact(-1, "-1") Then
            Application("GlobalDTSeries") = fc.DtResultados

        End If

        fc.Dispose()

        ' After Application_Start this value is always a string from Leer, so the empty-string
        ' test is what skips the second database.
        If Application("BaseDatosC") Is Nothing = False Then

            If Application("BaseDatosC").ToString.Trim = "" = False Then

                fc = New factSeries(Application("BaseDatosC").ToString, Application("ServidorSQL").ToString)

                If fc.GetSeriesFact(-1, "-1") Then

                    Dim dt2 As DataTable = Application("GlobalDTSeries")
                    ' Merge copies the main database's rows into the second database's result
                    ' table, and that combined table replaces the cached one.
                    fc.DtResultados.Merge(dt2)
                    Application("GlobalDTSeries") = fc.DtResultados

                End If

                fc.Dispose()

            End If

        End If

    End Sub

    Protected Sub CargaImpuestos()

        Dim fc As factImpuestos
        fc = New factImpuestos(Application("BaseDatos").ToString, Application("ServidorSQL").ToString)

        ' Same pattern as CargaSeries: cache the main result, then merge it into the second
        ' database's result when one is configured.
        If fc.GetImpuestos(-1, -1, -1) Then
            Application("GlobalDTImpuestos") = fc.DtResultados

        End If

        fc.Dispose()

        If Application("BaseDatosC") Is Nothing = False Then

            If Application("BaseDatosC").ToString.Trim = "" = False Then

                fc = New factImpuestos(Application("BaseDatosC").ToString, Application("ServidorSQL").ToString)

                If fc.GetImpuestos(-1, -1, -1) Then
                    Dim dt2 As DataTable = Application("GlobalDTImpuestos")
                    fc.DtResultados.Merge(dt2)
                    Application("GlobalDTImpuestos") = fc.DtResultados

                End If

                fc.Dispose()

            End If

        End If

    End Sub

    Protected Sub CargarFormaPago()

        Dim fc As factFacturas
        fc = New factFacturas(Application("BaseDatos").ToString, Application("ServidorSQL").ToString)

        ' Same cache-then-merge pattern, using the payment-form query.
        If fc.GetFormasPago("-1") Then
            Application("GlobalDTFormasPago") = fc.DtResultados

        End If

        fc.Dispose()

        If Application("BaseDatosC") Is Nothing = False Then

            If Application("BaseDatosC").ToString.Trim = "" = False Then

                fc = New factFacturas(Application("BaseDatosC").ToString, Application("ServidorSQL").ToString)

                If fc.GetFormasPago("-1") Then
                    Dim dt2 As DataTable = Application("GlobalDTFormasPago")
                    fc.DtResultados.Merge(dt2)
                    Application("GlobalDTFormasPago") = fc.DtResultados

                End If

                fc.Dispose()

            End If

        End If

    End Sub

    Protected Sub CargarEstados()

        Dim Estado As factEstados
        Estado = New factEstados(Application("BaseDatos").ToString, Application("ServidorSQL").ToString)

        ' States come only from the main database; no second-database merge is done here.
        If Estado.GetEstados() Then
            Application("GlobalDTEstados") = Estado.DtResultados
        End If

        Estado.Dispose()

    End Sub

    Public Sub Application_End(sender As Object, e As EventArgs)
        ' Code that runs when an application shuts down  
    End Sub

    Public Sub Application_Error(sender As Object, e As EventArgs)
        ' Code that runs when an unhandled error occurs
    End Sub

    Public Sub Session_Start(sender As Object, e As EventArgs)
        ' Code that runs when a new Session is started
        Session("defaultTab") = 0 'Primera pestaña activa

    End Sub


    Public Sub Session_End(sender As Object, e As EventArgs)
        ' Code that runs when a Session ends 
    End Sub

    Private Sub CreaObjetoEstacion()

        ' Without a configured SQL server name, the station is never created and
        ' Application("Estacion") stays unset.
        If Application("ServidorSQL") Is Nothing = False Then
            If Application("ServidorSQL").ToString.Trim = "" = False Then
                Dim fc As New factEstacion(Application("BaseDatos").ToString, Application("ServidorSQL").ToString)
                Application("Estacion") = fc.GetEstacion

                ' Copies a configuration value from the fetched station into the shared
                ' factVariables field.
                factVariables.NumSerieINTERNET = CType(Application("Estacion"), Estacion).ConfiguracionFE.NumSerieElectronicaInternet

                ' The cached station instance is modified in place, so its connection properties
                ' end up matching the registry values read at start.
                CType(Application("Estacion"), Estacion).ServidorSQL = Application("ServidorSQL").ToString
                CType(Application("Estacion"), Estacion).BaseDatos = Application("BaseDatos").ToString
                CType(Application("Estacion"), Estacion).BaseDatosActual = Application("BaseDatos").ToString
                CType(Application("Estacion"), Estacion).BaseDatosC = Application("BaseDatosC").ToString
                fc.Dispose()

            End If
        End If


    End Sub

    Public Function Leer(NombreClave As String) As String

        Dim RegKey As RegistryKey
        Dim valor As String = ""

        ' OpenSubKey with one argument opens the key read-only, and it returns Nothing if the key
        ' is absent.
        RegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\VELLARO\VELLARO\")

        If RegKey Is Nothing = False Then
            Try
                ' A missing value makes GetValue return Nothing; the resulting ToString exception
                ' is swallowed, leaving valor as "".
                valor = RegKey.GetValue(NombreClave).ToString
            Catch ex As Exception
            Finally
                ' The Finally block closes the key whether or not the read succeeded.
                RegKey.Close()
            End Try
        End If

        Return valor

    End Function

End Class
End Namespace
