' Stand-in for the maker's JK_Rejestry (library JK_Biblioteka_1): the program's parameters as values
' of one key in HKEY_CURRENT_USER.
Imports Microsoft.Win32

Public Module JK_Rejestry
    Public Const Klucz As String = "Software\JK_ZEBRA_SGT"

    Public Sub Rejestr_Zapisz(ByVal _Nazwa As String, ByVal _Wartosc As Object)
        Using _Klucz = Registry.CurrentUser.CreateSubKey(Klucz)
            _Klucz.SetValue(_Nazwa, _Wartosc)
        End Using
    End Sub

    Public Function Rejestr_Odczytaj(ByVal _Nazwa As String) As Object
        Return Registry.GetValue("HKEY_CURRENT_USER\" & Klucz, _Nazwa, Nothing)
    End Function

    Public Function Rejestr_Czy_jest(ByVal _Nazwa As String) As Boolean
        Return Rejestr_Odczytaj(_Nazwa) IsNot Nothing
    End Function
End Module
