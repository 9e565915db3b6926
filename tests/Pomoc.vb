Imports System.Configuration
Imports System.IO
Imports Microsoft.Win32
Imports MySqlConnector

' The tests' own rows in the stand-in database and registry, and the form opened as the program opens it.
Public Module Pomoc
    Public Function Sql(ByVal _Tekst As String, ParamArray _Wartosci() As Object) As Integer
        Using _Pol As New MySqlConnection(ConfigurationManager.ConnectionStrings("Baza").ConnectionString)
            _Pol.Open()
            Dim _Kom As New MySqlCommand(_Tekst & "; SELECT LAST_INSERT_ID()", _Pol)
            For i As Integer = 0 To _Wartosci.Length - 1
                _Kom.Parameters.AddWithValue("@p" & i, _Wartosci(i))
            Next
            ' An INSERT or DELETE yields no result set, so ExecuteScalar reads the SELECT's value.
            Return Convert.ToInt32(_Kom.ExecuteScalar())
        End Using
    End Function

    ' Empties the tables and the program's registry key.
    Public Sub Wyczysc()
        ' Items are deleted first because they refer to documents and products by id.
        Sql("DELETE FROM dok_Pozycja; DELETE FROM dok__Dokument; DELETE FROM tw__Towar")
        ' Passing False means a missing key raises no exception.
        Registry.CurrentUser.DeleteSubKeyTree(JK_Biblioteka_1.JK_Rejestry.Klucz, False)
    End Sub

    Public Function Dokument(ByVal _Typ As Integer, ByVal _NrPelny As String, ByVal _Data As Date, ByVal _Nr As Integer) As Integer
        Return Sql("INSERT INTO dok__Dokument (dok_Typ, dok_NrPelny, dok_DataWyst, dok_Nr) VALUES (@p0, @p1, @p2, @p3)", _Typ, _NrPelny, _Data, _Nr)
    End Function

    Public Function Towar(ByVal _Symbol As String, ByVal _Nazwa As String, Optional ByVal _Opis As String = "", Optional ByVal _Kod As String = "") As Integer
        Return Sql("INSERT INTO tw__Towar (tw_Symbol, tw_Nazwa, tw_Opis, tw_PodstKodKresk) VALUES (@p0, @p1, @p2, @p3)", _Symbol, _Nazwa, _Opis, _Kod)
    End Function

    ''' <summary>
    ''' Both prices default to 1 for tests that don't care about them.
    ''' </summary>
    Public Sub Pozycja(ByVal _Dok As Integer, ByVal _Tow As Integer, ByVal _Lp As Integer, ByVal _Ilosc As Decimal, Optional ByVal _Netto As Decimal = 1, Optional ByVal _Brutto As Decimal = 1)
        Sql("INSERT INTO dok_Pozycja (ob_DokMagId, ob_TowId, ob_DokMagLp, ob_IloscMag, ob_CenaNetto, ob_CenaBrutto) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", _Dok, _Tow, _Lp, _Ilosc, _Netto, _Brutto)
    End Sub

    Public Function Otworz() As Form_Zebra
        Dim _Form As New Form_Zebra
        ' Show runs OnLoad, which writes the parameter defaults. DoEvents then handles the queued
        ' messages before the test reads the grids.
        _Form.Show()
        Application.DoEvents()
        Return _Form
    End Function

    Public Function Kolumna(ByVal _Dgv As DataGridView, ByVal _Nazwa As String) As String()
        ' Each cell value goes through CStr, so decimal counts come back in the current culture's
        ' text form.
        Return _Dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(_Nazwa).Value)).ToArray
    End Function

    ' Clicks Drukuj, closing each message it shows; returns the messages' texts.
    Public Function Drukuj(ByVal _Form As Form_Zebra) As List(Of String)
        Dim _Teksty As New List(Of String)
        ' The timer ticks on the UI thread inside ShowDialog's modal loop. This is how each
        ' message gets closed while PerformClick is still blocked.
        Using _Zegar As New Timer With {.Interval = 100}
            AddHandler _Zegar.Tick, Sub()
                                        ' OpenForms is copied to an array because closing a form
                                        ' changes that collection.
                                        For Each _Okno As Form In Application.OpenForms.Cast(Of Form).ToArray
                                            If _Okno.Modal Then
                                                ' The entry joins the title with the texts one level
                                                ' inside the dialog, such as the label and the "OK"
                                                ' button in Komunikat's layout.
                                                _Teksty.Add(_Okno.Text & ": " & String.Join(" ", _Okno.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)).Select(Function(c) c.Text)))
                                                _Okno.Close()
                                            End If
                                        Next
                                    End Sub
            ' The timer is started before the click because PerformClick does not return until
            ' every modal message is closed.
            _Zegar.Start()
            _Form.Button_Drukuj.PerformClick()
        End Using
        Return _Teksty
    End Function

    ' What reached the printer file, read in code page 1250 as the program writes it, waiting up to 10 s
    ' for the expected number of labels (1 s for none).
    Public Function Wydruk(ByVal _Plik As String, ByVal _Ile As Integer) As String
        ' The deadline is 1 s when no labels are expected and 10 s otherwise.
        Dim _Koniec = Now.AddSeconds(IIf(_Ile = 0, 1, 10))
        Dim _Wynik As String = ""
        ' Labels are counted as occurrences of "^XA": the length lost by removing them, divided by
        ' 3. For example, two ^XA give 6 / 3 = 2. When _Ile is 0 the loop only stops at the
        ' deadline.
        Do While Now < _Koniec And (_Ile = 0 Or (_Wynik.Length - _Wynik.Replace("^XA", "").Length) / 3 < _Ile)
            Threading.Thread.Sleep(50)
            ' The file is read again every 50 ms because it may still be growing.
            If File.Exists(_Plik) Then _Wynik = File.ReadAllText(_Plik, Text.Encoding.GetEncoding(1250))
        Loop
        Return _Wynik
    End Function
End Module
