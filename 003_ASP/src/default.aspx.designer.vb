Option Strict On
Option Explicit On


Public Class inicio
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

End Class
