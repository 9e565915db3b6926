' Prints labels on a Zebra printer from text templates kept next to the executable, filling them
' with goods data queried from the database. On load the form lists the allowed .txt templates,
' restores the last-used one from the registry and fills the document grid. Picking a document
' fills the item grid, whose label-count column sets how many copies each row gets. The print
' button reads the template once, substitutes @@...@@ placeholders per row and passes the text to
' Wydruk_Etykiety, which writes a temp file and copies it to the printer path through cmd. _Load
' keeps grid queries from running until Load has finished.
Imports JK_Biblioteka_1
Imports JK_Biblioteka_1.Module_JK_Tabele
Imports JK_Biblioteka_1.Module_JK_Funkcje
Imports JK_Biblioteka_1.JK_Data_Operacje
Imports JK_Biblioteka_1.Module_Form_Log_Serwer
Imports System.IO
Imports System.Text
Imports JK_Biblioteka_1.Module_Form_Autor
Imports System.Drawing.Printing
Imports JK_Biblioteka_1.JK_Rejestry
Imports JK_Biblioteka_1.JK_Funkcje_Graficzne
Imports JK_Biblioteka_1.Module_JK_Update

Public Class Form_Zebra

    ''' <summary>
    ''' True until the end of Form_Zebra_Load; while set, Odswiez_DGV_Dok returns at once, so
    ''' radio-button events raised during initialization run no query.
    ''' </summary>
    Private _Load As Boolean = True
    ''' <summary>
    ''' Set from JK_Czy_Demo at load. When True, printing handles only the first grid row and passes
    ''' the copy count through JK_MIN with 5.
    ''' </summary>
    Public demo As Boolean
    Private Sub Form_Zebra_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        JK_Status_Bar.Visible = True
        '***********************************************************************************
        '                   Sprawdzanie numeru seryjnego
        '***********************************************************************************
        demo = JK_Czy_Demo()
        ' Writes a value built from the current time under the "Parametry2" registry key; JK_Kr is
        ' applied twice to that text before storing.
        Rejestr_Zapisz("Parametry2", JK_Kr(JK_Kr(Now.ToString & 12345, True), True))
        ' The window title carries the licence version text and the assembly version, plus a demo
        ' suffix when demo is True.
        Me.Text = "SOLLAZO Zebra SGT [" & Module_Form_Autor._Licencja_Wersja & " ver." & My.Application.Info.Version.ToString & "]" & IIf(demo, "  wersja demo", "")
        '***********************************************************************************
        '                   Domyślne parametry dgv
        DGV_Dok.AutoGenerateColumns = False
        ' Grid columns are defined in the designer and bound by name, so auto-generation is off to
        ' keep the query result from adding its own columns.
        DGV_Elem.AutoGenerateColumns = False
        '******************************************************************************************
        '                   odczyt ścieżki do pliku etykiety
        '******************************************************************************************

        Dim filePaths = Directory.GetFiles(My.Application.Info.DirectoryPath, "*.txt")
        ' Counts every .txt file found, so the licence number caps how many templates are offered
        ' in the order GetFiles returns them.
        Dim _Licznik As Integer = 0

        For Each filePath In filePaths
            _Licznik += 1

            ' With _Licencja_WersjaNr = 2 and three files, only the first two are listed. With 0,
            ' only the first file is listed, because the second condition admits only _Licznik =
            ' 1.
            If _Licznik <= Module_Form_Autor._Licencja_WersjaNr Or (_Licznik = 1 And Module_Form_Autor._Licencja_WersjaNr = 0) Then
                ' LastIndexOf is 0-based and Mid is 1-based, so +2 skips the separator. For
                ' example, "C:\app\a.txt" has its last separator at 6, and Mid from 8 gives
                ' "a.txt".
                ComboBox_Etykieta.Items.Add(Mid(filePath, filePath.LastIndexOf(Path.DirectorySeparatorChar) + 2))
            End If
        Next

        If ComboBox_Etykieta.Items.Count > 0 Then
            If Rejestr_Czy_jest("Domyslna etykieta") Then
                ' Restores the template chosen last time. If the stored name matches no listed
                ' file, SelectedIndex can stay at -1, and Button_Drukuj_Click then refuses to
                ' print.
                ComboBox_Etykieta.Text = Rejestr_Odczytaj("Domyslna etykieta")
            Else
                ComboBox_Etykieta.SelectedIndex = 0
            End If
        Else
            ' With no templates the form still opens; only printing is blocked, by the
            ' SelectedIndex check in the print handler.
            Komunikat("Czerwone", "ICO_Uwaga", "Błąd", "Brak wzorów etykiety!||Drukowanie nie będzie możliwe!", "", "ICO_OK", "", "")
        End If


        ' The guard is cleared only here, after the template list is ready, so this call is the
        ' first one that actually queries documents.
        _Load = False
        Odswiez_DGV_Dok()

    End Sub
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        AddHandler Button_Drukuj.MouseEnter, AddressOf JK_MouseEnter
        AddHandler Button_Drukuj.MouseLeave, AddressOf JK_MouseLeave
        AddHandler Button_Odswiez.MouseEnter, AddressOf JK_MouseEnter
        AddHandler Button_Odswiez.MouseLeave, AddressOf JK_MouseLeave
        AddHandler Button_Szukaj.MouseEnter, AddressOf JK_MouseEnter
        AddHandler Button_Szukaj.MouseLeave, AddressOf JK_MouseLeave
        '************************************************************************************************************************
        '                           Ustawienia Parametrów Dodatkowych
        '************************************************************************************************************************

        DGV_Par_Dodatkowe = New ArrayList
        ' Default parameter entries as name and value pairs. These names are the same keys later
        ' read with Rejestr_Odczytaj for the printer path, the diacritics switch and the barcode
        ' column.
        DGV_Par_Dodatkowe.Add(New String() {"Ścieżka do drukarki ZEBRA", "\\localhost\zebra"})
        DGV_Par_Dodatkowe.Add(New String() {"Czy ogonki", "Nie"})
        DGV_Par_Dodatkowe.Add(New String() {"Nazwa pola z kodem kreskowym", "tw_PodstKodKresk"})

        '************************************************************************************************
        '               Nazwy przycisków TOOL BAR'a
        '************************************************************************************************
        _TitleButton_Autor._Button_Nr = 0
        _TitleButton_SprawdzAktualizacje._Button_Nr = 0
        _TitleButton_Wyslij_Poczte._Button_Nr = 0
        _TitleButton_Konfiguracja._Button_Nr = 0
        _TitleButton_Pomoc._Button_Nr = 0


        '************************************************************************************
        '   Ustalenie	connection'a dla bazy danych		(biblioteka JK_Tabele)
        '************************************************************************************
        _Wspolpraca_Z_Optima = False
        ' _Wspolpraca_Z_Optima is set before Ustal_Connection receives the form, so that call sees
        ' the value.
        Module_JK_Tabele.Ustal_Connection(Me)

        '************************************************************************************
        '           Załadowanie parametrów programu				(biblioteka JK_Rejestry)
        '************************************************************************************
        If Me.Tag = False Then End
    End Sub
#Region "Nak's"

    ''' <summary>
    ''' Runs on both check and uncheck but acts only on check. It re-enables the panels and
    ''' price/quantity columns that RB_Towary_CheckedChanged hides, then lists documents with the
    ''' dok_Typ=10 filter.
    ''' </summary>
    Private Sub RB_PZ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB_PZ.CheckedChanged
        If RB_PZ.Checked Then
            Panel2.Enabled = True
            Panel4.Enabled = True

            DGV_Elem_CNetto.Visible = True
            DGV_Elem_CBrutto.Visible = True
            DGV_Elem_Ilosc.Visible = True
            Odswiez_DGV_Dok()
        End If
    End Sub
    ''' <summary>
    ''' Fires on both check and uncheck. Re-querying the items resets every label count, so counts
    ''' typed by hand are lost when this option changes.
    ''' </summary>
    Private Sub RB_Ilosc_Z_Dok_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB_Ilosc_Z_Dok.CheckedChanged


        Odswiez_DGV_Elem()
    End Sub
    ''' <summary>
    ''' Any change of document selection reloads the item grid, including the ClearSelection call
    ''' inside Odswiez_DGV_Dok, which leaves the item grid empty until a document is picked.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV_Dok.SelectionChanged
        Odswiez_DGV_Elem()
    End Sub
    Private Sub Button_Odswiez_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Odswiez.Click
        ' Clearing the search box first makes the refresh list all documents of the current type.
        TextBox_Szukaj.Text = ""
        Odswiez_DGV_Dok()
    End Sub

    Private Sub Button_Drukuj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Drukuj.Click
        Dim _Wzor_Etykiety As String
        Dim _Wzor_Etykiety_Do_Druku As String
        Dim _reader As StreamReader
        Dim _Licznik As Integer

        ' Guards against the case where no template was found, or the restored name matched no
        ' item.
        If ComboBox_Etykieta.SelectedIndex = -1 Then
            Komunikat("Czerwone", "ICO_Uwaga", "Błąd", "Brak wzoru etykiety!||Przerywam drukowanie!", "", "ICO_OK", "", "")
            Exit Sub
        End If

        TSL_Status.Visible = True
        TSL_Status.Text = "Drukowanie..."


        '**************************************************************************************************
        '                           odczyt z pliku
        _reader = New StreamReader(My.Application.Info.DirectoryPath & "\" & ComboBox_Etykieta.Text)
        ' The template is read once per click and reused as a fresh copy for each row at the start
        ' of the loop.
        _Wzor_Etykiety = _reader.ReadToEnd()
        _reader.Close()

        '**************************************************************************************************
        '                           Drukowanie
        _Licznik = 0
        For Each _MyRow As System.Windows.Forms.DataGridViewRow In DGV_Elem.Rows

            _Licznik = _Licznik + 1
            ' _Licznik counts every row, including rows skipped for a zero count. In demo mode
            ' only the first grid row is considered, even if its count is 0.
            If Not demo Or _Licznik = 1 Then


                Dim _Nazwa_Opis As String
                Dim _Opis As String
                Dim _Nazwa1 As String
                Dim _Nazwa2 As String
                Dim _Opis0 As String
                Dim _Opis1 As String
                Dim _Opis2 As String


                _Wzor_Etykiety_Do_Druku = _Wzor_Etykiety
                Try

                    ' The UI thread is busy for the whole loop, so the status strip is repainted
                    ' by hand to show the status text.
                    Me.TS_Lewy.Refresh()

                    ' Rows with zero labels are skipped. Continue For leaves the Try block
                    ' normally and moves on to the next row.
                    If CInt(_MyRow.Cells("DGV_Elem_Etykiet").Value) = 0 Then Continue For

                    _Nazwa_Opis = _MyRow.Cells("DGV_Elem_Nazwa").Value.ToString
                    _Nazwa1 = ""
                    _Nazwa2 = ""

                    ' Splits the name into two label lines. Words are added to line one while it
                    ' stays under 25 characters, and line two takes up to 25 characters of the
                    ' rest. Example: "Czekolada mleczna z orzechami laskowymi" (39 chars) gives
                    ' "Czekolada mleczna z" (19), because adding "orzechami" would make 29. Line
                    ' two is Mid from position 20 for 20 characters, trimmed to "orzechami
                    ' laskowymi".
                    If _Nazwa_Opis.Length <= 25 Then
                        _Nazwa1 = _Nazwa_Opis
                        _Nazwa2 = ""
                    Else

                        Dim _Slowa() As String = _Nazwa_Opis.Split(New Char() {" "c})
                        Dim j As Integer = 0
                        ' A first word of 25 or more characters cannot be placed whole, so the
                        ' name is cut hard into 25-character pieces instead. Characters past
                        ' position 50 are dropped.
                        If _Slowa(j).Length >= 25 Then
                            _Nazwa1 = Mid(_Nazwa_Opis, 1, 25)
                            _Nazwa2 = Mid(_Nazwa_Opis, 26, JK_MIN(_Nazwa_Opis.Length - 25, 25))
                        Else
                            Do While True
                                If (_Nazwa1 & IIf(_Nazwa1.Trim <> "", " ", "") & _Slowa(j)).Length >= 25 Then
                                    _Nazwa2 = Mid(_Nazwa_Opis, _Nazwa1.Length + 1, JK_MIN(_Nazwa_Opis.Length - _Nazwa1.Length, 25)).Trim
                                    Exit Do
                                End If
                                _Nazwa1 = _Nazwa1 & IIf(_Nazwa1.Trim <> "", " ", "") & _Slowa(j)

                                j = j + 1
                                ' If every word fits, line one holds the whole word sequence and
                                ' line two stays empty.
                                If j >= _Slowa.Length Then
                                    Exit Do

                                End If
                            Loop
                        End If
                    End If

                    ' The registry text is compared to "TAK" ignoring case and surrounding spaces.
                    ' Any other value, including the default "Nie", strips diacritics instead of
                    ' substituting them.
                    If Rejestr_Odczytaj("Czy ogonki").ToString.ToUpper.Trim = "TAK" Then
                        _Nazwa1 = zmiana_kodowania_win_dos(_Nazwa1)
                        _Nazwa2 = zmiana_kodowania_win_dos(_Nazwa2)
                    Else
                        _Nazwa1 = zmiana_kodowania_bez_ogonkow(_Nazwa1)
                        _Nazwa2 = zmiana_kodowania_bez_ogonkow(_Nazwa2)
                    End If

                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "@@k@@", _MyRow.Cells("DGV_Elem_Kod").Value.ToString)
                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "@@n@@", _Nazwa1)
                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "@@n2@@", _Nazwa2)
                    ' The template is expected to contain this exact digit string where the
                    ' barcode goes. Every occurrence is replaced with the row's EAN value.
                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "1234567890128", _MyRow.Cells("DGV_Elem_EAN").Value.ToString)
                    ' Prices are split into whole part and hundredths for separate template
                    ' fields. Example: 12.50 gives "12." for @@cb@@ and Truncate(0.50 * 100) = 50,
                    ' formatted "50", for @@gb@@. Digits past the hundredths are cut off, not
                    ' rounded.
                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "@@cb@@", Math.Truncate(_MyRow.Cells("DGV_Elem_CBrutto").Value) & ".")
                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "@@gb@@", Format(Math.Truncate((_MyRow.Cells("DGV_Elem_CBrutto").Value - Math.Truncate(_MyRow.Cells("DGV_Elem_CBrutto").Value)) * 100), "00"))
                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "@@cn@@", Math.Truncate(_MyRow.Cells("DGV_Elem_CNetto").Value) & ".")
                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "@@gn@@", Format(Math.Truncate((_MyRow.Cells("DGV_Elem_CNetto").Value - Math.Truncate(_MyRow.Cells("DGV_Elem_CNetto").Value)) * 100), "00"))
                    _Opis0 = ""
                    _Opis1 = ""
                    _Opis2 = ""
                    _Opis = _MyRow.Cells("DGV_Elem_Opis").Value.ToString

                    ' The description is cut into up to three 25-character lines. Example: 60
                    ' characters give characters 1-25, 26-50 and 51-60. Anything past character 75
                    ' is dropped.
                    If _Opis.Length <= 25 Then
                        _Opis0 = _Opis
                        _Opis1 = ""
                        _Opis2 = ""
                    End If
                    If _Opis.Length > 25 And _Opis.Length <= 50 Then
                        _Opis0 = Mid(_Opis, 1, 25)
                        _Opis1 = Mid(_Opis, 26, JK_MIN(_Opis.Length - 25, 25))
                        _Opis2 = ""
                    End If
                    If _Opis.Length > 50 Then
                        _Opis0 = Mid(_Opis, 1, 25)
                        _Opis1 = Mid(_Opis, 26, 25)
                        _Opis2 = Mid(_Opis, 51, JK_MIN(_Opis.Length - 50, 25))
                    End If

                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "@@o@@", _Opis0)
                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "@@o2@@", _Opis1)
                    _Wzor_Etykiety_Do_Druku = Replace(_Wzor_Etykiety_Do_Druku, "@@o3@@", _Opis2)
                    ' Each row's filled text goes to the printer once per label counted in
                    ' DGV_Elem_Etykiet.
                    Wydruk_Etykiety(_Wzor_Etykiety_Do_Druku, IIf(demo, JK_MIN(5, CInt(_MyRow.Cells("DGV_Elem_Etykiet").Value)), CInt(_MyRow.Cells("DGV_Elem_Etykiet").Value)))


                Catch ex As Exception
                    ' An error on one row is shown and the loop continues with the next row.
                    Komunikat("Czerwone", "ICO_Uwaga", "Błąd", ex.Message, "", "ICO_OK", "", "")
                End Try
            End If
        Next

        TSL_Status.Visible = False

    End Sub
    ''' <summary>
    ''' Writes one filled label to etykieta.txt in the temp folder, overwriting the file for each
    ''' row, then sends it to the printer path _Ile_Razy times.
    ''' </summary>
    Private Sub Wydruk_Etykiety(ByVal _etykieta As String, ByVal _Ile_Razy As Integer)

        Dim _Sciezka As String = Path.GetTempPath
        Dim udalo As Boolean = False

        '******************************************************************************************

        Do While udalo = False
            ' Repeats the create-and-write until one attempt completes without an exception.
            ' Exceptions from the attempts are discarded.
            Try
                ' Create or overwrite the file. 
                Dim fs As FileStream = File.Create(_Sciezka & "etykieta.txt")
                ' Add text to the file.
                Dim info As Byte() = Encoding.GetEncoding(1250).GetBytes(_etykieta)
                fs.Write(info, 0, info.Length)

                fs.Close()
                udalo = True
            Catch ex As Exception

            End Try
        Loop

        ' wydruk
        Dim myProcess As Process
        Dim psi As ProcessStartInfo
        Try
            Dim _Drukarka As String = Rejestr_Odczytaj("Ścieżka do drukarki ZEBRA").ToString.Trim
            ' A printer path containing any of these cmd special characters leaves the Try block,
            ' so nothing is sent and no message is shown.
            If _Drukarka.IndexOfAny("&|<>^""%".ToCharArray) >= 0 Then Exit Try
            ' cmd's type output is appended with >> to the path read from the registry, which
            ' defaults to a shared printer name on the local machine.
            psi = New ProcessStartInfo("cmd", "/c   type """ & _Sciezka & "etykieta.txt"" >> " & _Drukarka)
            psi.RedirectStandardOutput = True
            psi.UseShellExecute = False
            psi.CreateNoWindow = True

            myProcess = New Process
            myProcess.StartInfo = psi
            ' The same Process object is started once per copy, and each Start launches a new cmd.
            ' Each process's output is read to the end and closed before the next start. Any
            ' failure in this block is swallowed without a message.
            For i As Integer = 1 To _Ile_Razy
                myProcess.Start()
                myProcess.StandardOutput.ReadToEnd()
                myProcess.StandardOutput.Close()
            Next
            myProcess.Dispose()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Returns the text up to and including its last space. For example, "ab cd" gives "ab ". Text
    ''' with no space gives an empty string, because InStrRev returns 0.
    ''' </summary>
    Private Function oddaj_spacje(ByVal _tekst As String) As String
        oddaj_spacje = Mid(_tekst, 1, InStrRev(_tekst, " "))
    End Function

    Private Sub Odswiez_DGV_Dok()
        If _Load Then Exit Sub
        ' In goods mode there are no documents, so the grid is unbound. Otherwise RB_PW selects
        ' dok_Typ=12 and any other choice keeps dok_Typ=10.
        If Not Me.RB_Towary.Checked Then
            Dim _Where As String = "dok_Typ=10"
            If Me.RB_PW.Checked Then _Where = "dok_Typ=12"
            ' Doubling single quotes keeps a quote in the search text inside the LIKE string
            ' literal. The match is on any part of the full document number.
            If Me.TextBox_Szukaj.Text.Trim <> "" Then _Where = _Where & " and dok_NrPelny like '%" & Me.TextBox_Szukaj.Text.Trim.Replace("'", "''") & "%'"
            Me.DGV_Dok.DataSource = Tabela_Select("dok_Id, dok_NrPelny", "dok__Dokument", _Where, " dok_DataWyst  DESC , dok_Nr DESC ", False)
            ' Binding can select a first row. Clearing the selection afterwards leaves no document
            ' chosen, so the item grid empties until the user picks one.
            Me.DGV_Dok.ClearSelection()
        Else
            Me.DGV_Dok.DataSource = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the item grid either from the selected document's lines or from all goods, and resets
    ''' the label-count column each time.
    ''' </summary>
    Private Sub Odswiez_DGV_Elem()

        If Not Me.RB_Towary.Checked Then
            If DGV_Dok.SelectedRows.Count > 0 Then
                Dim _Pola As String = ""
                Dim _Tabele As String = ""
                Dim _Warunki As String = ""
                Dim _Sort As String = "ob_DokMagLp"

                ' The barcode column name comes from the registry and is aliased to
                ' tw_PodstKodKresk, so the grid binding stays the same whichever column is
                ' configured.
                _Pola = " ob_Id, tw_Symbol, tw_Nazwa, ob_CenaNetto, ob_CenaBrutto, ob_IloscMag, tw_Opis, " & Rejestr_Odczytaj("Nazwa pola z kodem kreskowym").ToString.Trim & "  as tw_PodstKodKresk "
                _Tabele = " dok_Pozycja INNER JOIN tw__Towar ON dok_Pozycja.ob_TowId = tw__Towar.tw_Id "
                _Warunki = " ob_DokMagId = " & DGV_Dok.SelectedRows(0).Cells("DGV_DokumentID").Value
                DGV_Elem.DataSource = Tabela_Select(_Pola, _Tabele, _Warunki, _Sort, False)

                If DGV_Elem.RowCount > 0 Then
                    For Each _MyRow As System.Windows.Forms.DataGridViewRow In DGV_Elem.Rows
                        If RB_Ilosc_Z_Dok.Checked Then
                            ' With "quantity from document" chosen, each row gets as many labels
                            ' as its warehouse quantity. Otherwise counts start at 0 for manual
                            ' entry.
                            _MyRow.Cells("DGV_Elem_Etykiet").Value = _MyRow.Cells("DGV_Elem_Ilosc").Value
                        Else
                            _MyRow.Cells("DGV_Elem_Etykiet").Value = 0
                        End If
                    Next
                End If
            Else
                DGV_Elem.DataSource = Nothing
            End If
        Else

            ' Goods have no document quantity, so manual counting is forced before the list is
            ' loaded with every count at 0.
            RB_Ilosc_Z_Reka.Checked = True
            Dim _Pola As String = " tw_Symbol, tw_Nazwa, tw_Opis,  " & Rejestr_Odczytaj("Nazwa pola z kodem kreskowym").ToString.Trim & "  as tw_PodstKodKresk "
            Dim _Tabele As String = " tw__Towar "
            Dim _Warunki As String = ""
            Dim _Sort As String = "tw_Symbol"

            DGV_Elem.DataSource = Tabela_Select(_Pola, _Tabele, _Warunki, _Sort, False)
            If DGV_Elem.RowCount > 0 Then
                For Each _MyRow As System.Windows.Forms.DataGridViewRow In DGV_Elem.Rows
                    _MyRow.Cells("DGV_Elem_Etykiet").Value = 0
                Next
            End If

        End If

    End Sub
    ''' <summary>
    ''' Replaces each of the 18 upper- and lower-case Polish diacritic letters with a fixed other
    ''' character, one for one, and copies every other character unchanged.
    ''' </summary>
    Private Function zmiana_kodowania_win_dos(ByVal _par As String) As String

        zmiana_kodowania_win_dos = ""
        For i1 As Integer = 1 To _par.Length
            Dim zn As String = Mid(_par, i1, 1)
            If zn = "Ą" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "Ź"
            ElseIf zn = "Ć" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "•"
            ElseIf zn = "Ę" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & ChrW(&H90)
            ElseIf zn = "Ł" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "ś"
            ElseIf zn = "Ń" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "Ą"
            ElseIf zn = "Ó" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "Ł"
            ElseIf zn = "Ś" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & ChrW(&H98)
            ElseIf zn = "Ź" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & ChrW(&HA0)
            ElseIf zn = "Ż" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "ˇ"
            ElseIf zn = "ą" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "†"
            ElseIf zn = "ć" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "Ť"
            ElseIf zn = "ę" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "‘"
            ElseIf zn = "ł" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "’"
            ElseIf zn = "ń" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "¤"
            ElseIf zn = "ó" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "˘"
            ElseIf zn = "ś" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "ž"
            ElseIf zn = "ź" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "¦"
            ElseIf zn = "ż" Then
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & "§"
            Else
                zmiana_kodowania_win_dos = zmiana_kodowania_win_dos & Mid(_par, i1, 1)
            End If
        Next
    End Function
    ''' <summary>
    ''' Replaces each Polish diacritic letter with its base Latin letter, for example "Łódź" becomes
    ''' "Lodz". Both Ź and Ż map to Z, and both ź and ż map to z.
    ''' </summary>
    Private Function zmiana_kodowania_bez_ogonkow(ByVal _par As String) As String

        zmiana_kodowania_bez_ogonkow = ""
        For i1 As Integer = 1 To _par.Length
            Dim zn As String = Mid(_par, i1, 1)
            If zn = "Ą" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "A"
            ElseIf zn = "Ć" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "C"
            ElseIf zn = "Ę" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "E"
            ElseIf zn = "Ł" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "L"
            ElseIf zn = "Ń" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "N"
            ElseIf zn = "Ó" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "O"
            ElseIf zn = "Ś" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "S"
            ElseIf zn = "Ź" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "Z"
            ElseIf zn = "Ż" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "Z"
            ElseIf zn = "ą" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "a"
            ElseIf zn = "ć" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "c"
            ElseIf zn = "ę" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "e"
            ElseIf zn = "ł" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "l"
            ElseIf zn = "ń" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "n"
            ElseIf zn = "ó" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "o"
            ElseIf zn = "ś" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "s"
            ElseIf zn = "ź" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "z"
            ElseIf zn = "ż" Then
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & "z"
            Else
                zmiana_kodowania_bez_ogonkow = zmiana_kodowania_bez_ogonkow & Mid(_par, i1, 1)
            End If
        Next
    End Function
#End Region

    Private Sub ComboBox_Etykieta_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Etykieta.SelectedIndexChanged
        ' Stores every selection change as the default, including the selection made during load.
        Rejestr_Zapisz("Domyslna etykieta", ComboBox_Etykieta.Text)
    End Sub

    Private Sub Button_Szukaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Szukaj.Click
        Odswiez_DGV_Dok()
    End Sub

    Private Sub DGV_Dok_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_Dok.CellContentClick

    End Sub

    ''' <summary>
    ''' Goods mode disables the document panels and hides price and quantity columns. It then clears
    ''' the document grid and loads all goods, in that order.
    ''' </summary>
    Private Sub RB_Towary_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Towary.CheckedChanged
        If Me.RB_Towary.Checked Then
            Panel2.Enabled = False
            Panel4.Enabled = False
            DGV_Elem_CNetto.Visible = False
            DGV_Elem_CBrutto.Visible = False
            DGV_Elem_Ilosc.Visible = False
            Odswiez_DGV_Dok()
            Odswiez_DGV_Elem()
        End If
    End Sub

    ''' <summary>
    ''' Same as RB_PZ_CheckedChanged except that the refresh now filters on dok_Typ=12, because
    ''' RB_PW is checked.
    ''' </summary>
    Private Sub RB_PW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_PW.CheckedChanged
        If RB_PW.Checked Then
            Panel2.Enabled = True
            Panel4.Enabled = True

            DGV_Elem_CNetto.Visible = True
            DGV_Elem_CBrutto.Visible = True
            DGV_Elem_Ilosc.Visible = True
            Odswiez_DGV_Dok()


        End If
    End Sub
End Class
