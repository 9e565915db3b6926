' Issue 2: start, documents, items and the catalogue, through Form_Zebra as the program opens it.
Public Class StartTests
    ''' <summary>
    ''' Documents of type 10 are the ones expected under PZ, and type 12 under PW. Two PZ documents
    ''' share a date, and one number contains apostrophes.
    ''' </summary>
    Public Sub New()
        Wyczysc()
        Dim _Dok1 = Dokument(10, "PZ 1/2026", #2026-01-10#, 1)
        Dokument(10, "PZ 'B' 2/2026", #2026-01-10#, 2)
        Dokument(10, "PZ 3/2025", #2025-12-31#, 3)
        Dokument(12, "PW 1/2026", #2026-02-01#, 1)
        Dim _Mleko = Towar("MLEKO", "Mleko", "", "5900000000011")
        Dim _Chleb = Towar("CHLEB", "Chleb", "", "5900000000028")
        ' The Lp values run opposite to insertion order, so CHLEB is expected before MLEKO even
        ' though MLEKO's row was inserted first.
        Pozycja(_Dok1, _Mleko, 2, 3)
        Pozycja(_Dok1, _Chleb, 1, 4)
    End Sub

    <Fact>
    Public Sub Start_lists_templates_and_PZ_documents_newest_first()
        Using _Form = Otworz()
            ' JK_Czy_Demo returns True, so the title is expected to carry the demo suffix.
            Assert.EndsWith("wersja demo", _Form.Text)
            ' Only Etykieta.txt is in the output folder. On a first start it is selected and saved
            ' as the default template.
            Assert.Equal({"Etykieta.txt"}, _Form.ComboBox_Etykieta.Items.Cast(Of String))
            Assert.Equal(0, _Form.ComboBox_Etykieta.SelectedIndex)
            Assert.Equal("Etykieta.txt", JK_Biblioteka_1.JK_Rejestry.Rejestr_Odczytaj("Domyslna etykieta"))
            ' The list is newest first; of the two same-date documents, the one with number 2
            ' comes first.
            Assert.Equal({"PZ 'B' 2/2026", "PZ 1/2026", "PZ 3/2025"}, Kolumna(_Form.DGV_Dok, "DGV_Dokument"))
        End Using
        JK_Biblioteka_1.JK_Rejestry.Rejestr_Zapisz("Domyslna etykieta", "Inna.txt")
        Using _Form = Otworz()
            ' A saved default is selected by name; one no longer listed leaves no template selected.
            Assert.Equal(-1, _Form.ComboBox_Etykieta.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub PW_lists_only_internal_receipts()
        Using _Form = Otworz()
            _Form.RB_PW.Checked = True
            Assert.Equal({"PW 1/2026"}, Kolumna(_Form.DGV_Dok, "DGV_Dokument"))
        End Using
    End Sub

    <Fact>
    Public Sub Search_filters_by_number_and_Odswiez_lists_all_again()
        Using _Form = Otworz()
            ' The apostrophes must be matched literally, so only "PZ 'B' 2/2026" is expected.
            _Form.TextBox_Szukaj.Text = "'B'"
            _Form.Button_Szukaj.PerformClick()
            Assert.Equal({"PZ 'B' 2/2026"}, Kolumna(_Form.DGV_Dok, "DGV_Dokument"))
            ' Odswiez clears the search box and lists all three PZ documents again.
            _Form.Button_Odswiez.PerformClick()
            Assert.Equal("", _Form.TextBox_Szukaj.Text)
            Assert.Equal(3, _Form.DGV_Dok.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub Selecting_a_document_lists_its_items_with_label_counts()
        Using _Form = Otworz()
            ' Row 1 is PZ 1/2026 in newest-first order. Its label counts equal the item
            ' quantities, 4 and 3.
            _Form.DGV_Dok.Rows(1).Selected = True
            Assert.Equal({"CHLEB", "MLEKO"}, Kolumna(_Form.DGV_Elem, "DGV_Elem_Kod"))
            Assert.Equal({"4", "3"}, Kolumna(_Form.DGV_Elem, "DGV_Elem_Etykiet").Select(Function(v) CDec(v).ToString("0")))
            ' Switching to manual mode resets every count to 0.
            _Form.RB_Ilosc_Z_Reka.Checked = True
            Assert.Equal({"0", "0"}, Kolumna(_Form.DGV_Elem, "DGV_Elem_Etykiet"))
        End Using
    End Sub

    <Fact>
    Public Sub Catalogue_lists_every_product_and_disables_the_document_panels()
        Using _Form = Otworz()
            ' In catalogue mode every product is listed, and the EAN column comes from
            ' tw_PodstKodKresk. The document grid is emptied and both document panels are
            ' disabled.
            _Form.RB_Towary.Checked = True
            Assert.Equal({"CHLEB", "MLEKO"}, Kolumna(_Form.DGV_Elem, "DGV_Elem_Kod"))
            Assert.Equal({"5900000000028", "5900000000011"}, Kolumna(_Form.DGV_Elem, "DGV_Elem_EAN"))
            Assert.Equal({"0", "0"}, Kolumna(_Form.DGV_Elem, "DGV_Elem_Etykiet"))
            Assert.Equal(0, _Form.DGV_Dok.RowCount)
            Assert.False(_Form.Panel2.Enabled Or _Form.Panel4.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Parameters_get_their_defaults_and_the_barcode_column_is_a_setting()
        ' The setting is written before the form opens, so the load step keeps it and only adds
        ' defaults for the missing parameters. The EAN column then shows tw_Symbol values.
        JK_Biblioteka_1.JK_Rejestry.Rejestr_Zapisz("Nazwa pola z kodem kreskowym", "tw_Symbol")
        Using _Form = Otworz()
            Assert.Equal("\\localhost\zebra", JK_Biblioteka_1.JK_Rejestry.Rejestr_Odczytaj("Ścieżka do drukarki ZEBRA"))
            Assert.Equal("Nie", JK_Biblioteka_1.JK_Rejestry.Rejestr_Odczytaj("Czy ogonki"))
            Assert.Equal("tw_Symbol", JK_Biblioteka_1.JK_Rejestry.Rejestr_Odczytaj("Nazwa pola z kodem kreskowym"))
            _Form.RB_Towary.Checked = True
            Assert.Equal({"CHLEB", "MLEKO"}, Kolumna(_Form.DGV_Elem, "DGV_Elem_EAN"))
        End Using
    End Sub
End Class
