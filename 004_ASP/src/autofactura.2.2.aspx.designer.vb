Option Strict On
Option Explicit On


Partial Public Class autofactura

End Class
