' Stand-in for the maker's Module_JK_Funkcje (library JK_Biblioteka_1): only what Form_Zebra calls.
Imports System.Text

Public Module Module_JK_Funkcje
    ' A modal message: the title, the text with each "|" as a line break, and an OK button.
    Public Sub Komunikat(ByVal _Kolor As String, ByVal _Ikona As String, ByVal _Tytul As String, ByVal _Tekst As String,
                         ByVal _Przycisk1 As String, ByVal _Ikona1 As String, ByVal _Przycisk2 As String, ByVal _Ikona2 As String)
        Using _Okno As New Form With {.Text = _Tytul, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .StartPosition = FormStartPosition.CenterScreen}
            Dim _Uklad As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .Padding = New Padding(12)}
            Dim _Ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
            _Uklad.Controls.Add(New Label With {.Text = _Tekst.Replace("|", vbCrLf), .AutoSize = True})
            _Uklad.Controls.Add(_Ok)
            _Okno.Controls.Add(_Uklad)
            _Okno.AcceptButton = _Ok
            _Okno.ShowDialog()
        End Using
    End Sub

    Public Function JK_MIN(ByVal _a As Integer, ByVal _b As Integer) As Integer
        Return IIf(_a < _b, _a, _b)
    End Function

    ' Encodes the text (the only direction the program uses).
    Public Function JK_Kr(ByVal _Tekst As String, ByVal _Koduj As Boolean) As String
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(_Tekst))
    End Function

    ' The serial-number check: no licence can be validated here, so the program always runs as demo.
    Public Function JK_Czy_Demo() As Boolean
        Return True
    End Function
End Module
