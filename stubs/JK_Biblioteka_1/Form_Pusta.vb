' Stand-in for the maker's base form Form_Pusta (library JK_Biblioteka_1): only what Form_Zebra uses.
Public Class Form_Pusta
    Inherits Form

    Public _Form_Opcje As New Panel With {.Visible = False}
    Public JK_Status_Bar As New Panel With {.Dock = DockStyle.Bottom, .Height = 24, .Visible = False}
    Public TS_Lewy As New StatusStrip With {.Dock = DockStyle.Fill, .SizingGrip = False}
    Public TSL_Status As New ToolStripStatusLabel
    ' Pairs {registry key, default value}; each key missing from the registry gets its default at load.
    Public DGV_Par_Dodatkowe As New ArrayList
    Public _TitleButton_Autor, _TitleButton_SprawdzAktualizacje, _TitleButton_Wyslij_Poczte,
        _TitleButton_Konfiguracja, _TitleButton_Pomoc As New TitleButton

    Public Class TitleButton
        Public _Button_Nr As Integer
    End Class

    Public Sub New()
        TS_Lewy.Items.Add(TSL_Status)
        JK_Status_Bar.Controls.Add(TS_Lewy)
        Controls.Add(JK_Status_Bar)
        Controls.Add(_Form_Opcje)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        For Each _Par As String() In DGV_Par_Dodatkowe
            If Not JK_Rejestry.Rejestr_Czy_jest(_Par(0)) Then JK_Rejestry.Rejestr_Zapisz(_Par(0), _Par(1))
        Next
        MyBase.OnLoad(e)
    End Sub

    Public Sub JK_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        CType(sender, Control).BackColor = Color.Orange
    End Sub

    Public Sub JK_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        CType(sender, Control).ResetBackColor()
    End Sub
End Class
