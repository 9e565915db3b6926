' Stand-in for the maker's Module_Form_Autor (library JK_Biblioteka_1): the licence's version and the
' number of label templates it allows. With no licence they keep their empty and 0 values.
Public Module Module_Form_Autor
    Public _Licencja_Wersja As String = ""
    Public _Licencja_WersjaNr As Integer = 0
End Module
