Option Strict On
Option Explicit On


Public Class inicio
    Inherits System.Web.UI.Page

End Class
