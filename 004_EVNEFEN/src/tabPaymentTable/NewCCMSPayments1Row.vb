' Declares an empty, assembly-scoped class with no members of its own.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports Janus.Windows
Imports VALLANOR.CCS.Client

Namespace tabPaymentTable
    Friend Class NewCCMSPayments1Row

    End Class
End Namespace
