' Stand-in for the maker's Module_JK_Tabele (library JK_Biblioteka_1): the database connection that
' the program's App.config names ("Baza"), through MySqlConnector, and SELECT into a DataTable.
Imports System.Configuration
Imports MySqlConnector

Public Module Module_JK_Tabele
    Public _Wspolpraca_Z_Optima As Boolean
    Private _Polaczenie As MySqlConnection

    ' Sets _Form.Tag to True when the database opens, else shows the error and sets it to False.
    Public Sub Ustal_Connection(ByVal _Form As Form)
        Try
            _Polaczenie = New MySqlConnection(ConfigurationManager.ConnectionStrings("Baza").ConnectionString)
            _Polaczenie.Open()
            _Form.Tag = True
        Catch ex As Exception
            Komunikat("Czerwone", "ICO_Uwaga", "Błąd", "Brak połączenia z bazą danych!||" & ex.Message, "", "ICO_OK", "", "")
            _Form.Tag = False
        End Try
    End Sub

    Public Function Tabela_Select(ByVal _Pola As String, ByVal _Tabele As String, ByVal _Warunki As String, ByVal _Sort As String, ByVal _Flaga As Boolean) As DataTable
        Dim _Sql As String = "SELECT " & _Pola & " FROM " & _Tabele
        If _Warunki.Trim <> "" Then _Sql &= " WHERE " & _Warunki
        If _Sort.Trim <> "" Then _Sql &= " ORDER BY " & _Sort
        Dim _Tabela As New DataTable
        Using _Adapter As New MySqlDataAdapter(_Sql, _Polaczenie)
            _Adapter.Fill(_Tabela)
        End Using
        Return _Tabela
    End Function
End Module
