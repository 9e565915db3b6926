Imports System.IO

' Issue 3: Drukuj fills the template for the item grid and sends the labels to the printer (stubs/cmd).
Public Class DrukTests
    ''' <summary>
    ''' The printer file sits in the temp folder. The constructor points the printer-path parameter
    ''' at it, so whatever Drukuj writes can be read back by Wydruk.
    ''' </summary>
    Private ReadOnly _Plik As String = Path.Combine(Path.GetTempPath, "jk_zebra_test.prn")

    Public Sub New()
        ' Wyczysc empties the tables and the registry key, so every test starts from the defaults
        ' written at form load. Both this file and its "&" variant are deleted because Wydruk
        ' returns as soon as the file exists.
        Wyczysc()
        File.Delete(_Plik)
        File.Delete(_Plik & "&")
        ' This is written after Wyczysc so it survives the wipe. Form_Pusta.OnLoad only fills in
        ' keys that are missing, so the form keeps this path.
        JK_Biblioteka_1.JK_Rejestry.Rejestr_Zapisz("Ścieżka do drukarki ZEBRA", _Plik)
    End Sub

    ' A document whose first item is the product named, with the label count given.
    Private Function Otworz_Z(ByVal _Nazwa As String, ByVal _Ilosc As Decimal) As Form_Zebra
        ' The second item, "Drugi" with 2 labels, is there so a test can tell output for the first
        ' row apart from output for the second.
        Dim _Dok = Dokument(10, "PZ 1/2026", Today, 1)
        Pozycja(_Dok, Towar("T1", _Nazwa, "", "5900000000011"), 1, _Ilosc)
        Pozycja(_Dok, Towar("T2", "Drugi"), 2, 2)
        Return Otworz_Dokument()
    End Function

    ' The form with its first document selected.
    Private Function Otworz_Dokument() As Form_Zebra
        Dim _Form = Otworz()
        _Form.DGV_Dok.Rows(0).Selected = True
        Return _Form
    End Function

    <Fact>
    Public Sub Drukuj_sends_the_filled_template_for_the_first_row_in_demo()
        ' The description is 60 characters: 25 a, 25 b and 10 c. It is expected to fill @@o@@,
        ' @@o2@@ and @@o3@@ in that order.
        Dim _Opis = New String("a"c, 25) & New String("b"c, 25) & New String("c"c, 10)
        Dim _Dok = Dokument(10, "PZ 1/2026", Today, 1)
        ' The name has to break at a space, giving "Mleko Laciate UHT 3,2% 1" and "litr karton". A
        ' gross price of 12.345 is expected to print as 12.34, and a net price of 12.5 as 12.50.
        Pozycja(_Dok, Towar("MLEKO", "Mleko Laciate UHT 3,2% 1 litr karton", _Opis, "5900000000011"), 1, 7, 12.5D, 12.345D)
        Pozycja(_Dok, Towar("CHLEB", "Chleb"), 2, 3)
        Using _Form = Otworz_Dokument()
            ' An empty list means printing showed no message box.
            Assert.Empty(Drukuj(_Form))
        End Using
        ' Each pair of adjacent price placeholders is replaced by the whole price. The template's
        ' sample barcode 1234567890128 is replaced by the product's code.
        Dim _Etykieta = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Etykieta.txt")) _
            .Replace("@@k@@", "MLEKO").Replace("@@n@@", "Mleko Laciate UHT 3,2% 1").Replace("@@n2@@", "litr karton") _
            .Replace("1234567890128", "5900000000011").Replace("@@cb@@@@gb@@", "12.34").Replace("@@cn@@@@gn@@", "12.50") _
            .Replace("@@o@@", New String("a"c, 25)).Replace("@@o2@@", New String("b"c, 25)).Replace("@@o3@@", New String("c"c, 10))
        ' Seven labels are asked for but five copies are expected. Wydruk is asked for six, so
        ' when the template holds a single ^XA it reads until its 10 s limit, and any extra copy
        ' would break the equality.
        Assert.Equal(String.Concat(Enumerable.Repeat(_Etykieta, 5)), Wydruk(_Plik, 6))
    End Sub

    <Fact>
    Public Sub Nothing_is_sent_without_labels_a_template_or_a_safe_printer_path()
        Using _Form = Otworz_Z("Mleko", 1)
            ' In manual mode every label count is 0. No message and no file are expected; Wydruk's
            ' full 1 s wait would still catch a late write.
            _Form.RB_Ilosc_Z_Reka.Checked = True
            Assert.Empty(Drukuj(_Form))
            Assert.Equal("", Wydruk(_Plik, 0))
        End Using
        ' A printer path containing "&" is expected to be refused silently, with nothing written
        ' to it.
        JK_Biblioteka_1.JK_Rejestry.Rejestr_Zapisz("Ścieżka do drukarki ZEBRA", _Plik & "&")
        Using _Form = Otworz_Dokument()
            Assert.Empty(Drukuj(_Form))
            Assert.Equal("", Wydruk(_Plik & "&", 0))
        End Using
        JK_Biblioteka_1.JK_Rejestry.Rejestr_Zapisz("Ścieżka do drukarki ZEBRA", _Plik)
        ' The default template is set to a name that is not in the template folder. Exactly one
        ' message, "Brak wzoru etykiety!", is expected and nothing is printed.
        JK_Biblioteka_1.JK_Rejestry.Rejestr_Zapisz("Domyslna etykieta", "Brak.txt")
        Using _Form = Otworz_Dokument()
            Assert.Contains("Brak wzoru etykiety!", Assert.Single(Drukuj(_Form)))
            Assert.Equal("", Wydruk(_Plik, 0))
        End Using
    End Sub

    <Fact>
    Public Sub Czy_ogonki_maps_or_strips_Polish_letters()
        Using _Form = Otworz_Z("Żółć Źle", 1)
            Drukuj(_Form)
            ' By default "Czy ogonki" is "Nie", and Polish letters are mapped to plain Latin:
            ' "Żółć Źle" becomes "Zolc Zle".
            Assert.Contains("^FDZolc Zle^FS", Wydruk(_Plik, 1))
            ' The file is deleted first so the old output cannot satisfy the next Contains.
            File.Delete(_Plik)
            ' The value " tak " has surrounding spaces, so the option must be read leniently. Once
            ' it is on, the letters are kept rather than mapped.
            JK_Biblioteka_1.JK_Rejestry.Rejestr_Zapisz("Czy ogonki", " tak ")
            Drukuj(_Form)
            Assert.Contains("^FDˇ˘’Ť " & ChrW(&HA0) & "le^FS", Wydruk(_Plik, 1))
        End Using
    End Sub

    <Fact>
    Public Sub A_long_name_is_split_at_whole_words()
        ' A long name is expected to break at the space, not at the hyphen inside
        ' "Wkretarko-wiertarka".
        Using _Form = Otworz_Z("Wkretarko-wiertarka akumulatorowa 18V", 1)
            Assert.Empty(Drukuj(_Form))
            Dim _Wydruk = Wydruk(_Plik, 1)
            Assert.Contains("^FDWkretarko-wiertarka^FS", _Wydruk)
            Assert.Contains("^FDakumulatorowa 18V^FS", _Wydruk)
        End Using
    End Sub
End Class
