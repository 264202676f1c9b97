Imports System.Configuration
Imports Npgsql

Namespace Passwordstate
    Public Class PasswordList

        ' IDs are compared as text, so one that is empty or not a number matches nothing.
        Public Shared Function QueryPasswordLists(ByVal PasswordListIDs As String()) As DataTable
            Dim _PasswordLists As New DataTable
            Using _Adapter As New NpgsqlDataAdapter("SELECT PasswordListID, PasswordList, Guide FROM PasswordLists WHERE PasswordListID::text = ANY(@PasswordListIDs)",
                                                    ConfigurationManager.ConnectionStrings("Passwords").ConnectionString)
                _Adapter.SelectCommand.Parameters.AddWithValue("PasswordListIDs", PasswordListIDs)
                _Adapter.Fill(_PasswordLists)
            End Using
            Return _PasswordLists
        End Function

    End Class
End Namespace
