Imports system
Imports System.Data.SqlClient
Imports Operaciones


Partial Class autofactura


End Class
