<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Zebra
    Inherits JK_Biblioteka_1.Form_Pusta

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Zebra))
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.RB_PZ = New System.Windows.Forms.RadioButton()
        Me.RB_PW = New System.Windows.Forms.RadioButton()
        Me.RB_Ilosc_Z_Dok = New System.Windows.Forms.RadioButton()
        Me.RB_Ilosc_Z_Reka = New System.Windows.Forms.RadioButton()
        Me.DGV_Elem = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RB_Towary = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button_Szukaj = New System.Windows.Forms.Button()
        Me.TextBox_Szukaj = New System.Windows.Forms.TextBox()
        Me.DGV_Dok = New System.Windows.Forms.DataGridView()
        Me.DGV_DokumentID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Dokument = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button_Drukuj = New System.Windows.Forms.Button()
        Me.Button_Odswiez = New System.Windows.Forms.Button()
        Me.ComboBox_Etykieta = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TSP1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.DGV_Elem_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Elem_Kod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Elem_Nazwa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Elem_EAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Elem_CNetto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Elem_CBrutto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Elem_Ilosc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Elem_Etykiet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Elem_Opis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGV_Elem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DGV_Dok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        '_Form_Opcje
        '
        Me._Form_Opcje.Location = New System.Drawing.Point(88, 116)
        '
        'RB_PZ
        '
        Me.RB_PZ.AutoSize = True
        Me.RB_PZ.BackColor = System.Drawing.Color.Transparent
        Me.RB_PZ.Checked = True
        Me.RB_PZ.Location = New System.Drawing.Point(10, 3)
        Me.RB_PZ.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.RB_PZ.Name = "RB_PZ"
        Me.RB_PZ.Size = New System.Drawing.Size(147, 17)
        Me.RB_PZ.TabIndex = 75
        Me.RB_PZ.TabStop = True
        Me.RB_PZ.Text = "Przyjęcie zewnętrzne (PZ)"
        Me.RB_PZ.UseVisualStyleBackColor = False
        '
        'RB_PW
        '
        Me.RB_PW.AutoSize = True
        Me.RB_PW.BackColor = System.Drawing.Color.Transparent
        Me.RB_PW.Location = New System.Drawing.Point(10, 23)
        Me.RB_PW.Name = "RB_PW"
        Me.RB_PW.Size = New System.Drawing.Size(154, 17)
        Me.RB_PW.TabIndex = 76
        Me.RB_PW.Text = "Przyjęcie wewnętrzne (PW)"
        Me.RB_PW.UseVisualStyleBackColor = False
        '
        'RB_Ilosc_Z_Dok
        '
        Me.RB_Ilosc_Z_Dok.AutoSize = True
        Me.RB_Ilosc_Z_Dok.BackColor = System.Drawing.Color.Transparent
        Me.RB_Ilosc_Z_Dok.Checked = True
        Me.RB_Ilosc_Z_Dok.Location = New System.Drawing.Point(10, 3)
        Me.RB_Ilosc_Z_Dok.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.RB_Ilosc_Z_Dok.Name = "RB_Ilosc_Z_Dok"
        Me.RB_Ilosc_Z_Dok.Size = New System.Drawing.Size(203, 17)
        Me.RB_Ilosc_Z_Dok.TabIndex = 77
        Me.RB_Ilosc_Z_Dok.TabStop = True
        Me.RB_Ilosc_Z_Dok.Text = "Ilość etykiet na podstawie dokumentu"
        Me.RB_Ilosc_Z_Dok.UseVisualStyleBackColor = False
        '
        'RB_Ilosc_Z_Reka
        '
        Me.RB_Ilosc_Z_Reka.AutoSize = True
        Me.RB_Ilosc_Z_Reka.BackColor = System.Drawing.Color.Transparent
        Me.RB_Ilosc_Z_Reka.Location = New System.Drawing.Point(10, 26)
        Me.RB_Ilosc_Z_Reka.Name = "RB_Ilosc_Z_Reka"
        Me.RB_Ilosc_Z_Reka.Size = New System.Drawing.Size(161, 17)
        Me.RB_Ilosc_Z_Reka.TabIndex = 78
        Me.RB_Ilosc_Z_Reka.Text = "Ilość etykiet ustalana ręcznie"
        Me.RB_Ilosc_Z_Reka.UseVisualStyleBackColor = False
        '
        'DGV_Elem
        '
        Me.DGV_Elem.AccessibleName = ""
        Me.DGV_Elem.AllowUserToAddRows = False
        Me.DGV_Elem.AllowUserToDeleteRows = False
        Me.DGV_Elem.AllowUserToResizeRows = False
        Me.DGV_Elem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Elem.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.DGV_Elem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGV_Elem.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Orange
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Elem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_Elem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Elem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_Elem_ID, Me.DGV_Elem_Kod, Me.DGV_Elem_Nazwa, Me.DGV_Elem_EAN, Me.DGV_Elem_CNetto, Me.DGV_Elem_CBrutto, Me.DGV_Elem_Ilosc, Me.DGV_Elem_Etykiet, Me.DGV_Elem_Opis})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Elem.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_Elem.EnableHeadersVisualStyles = False
        Me.DGV_Elem.GridColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Elem.Location = New System.Drawing.Point(0, 0)
        Me.DGV_Elem.Margin = New System.Windows.Forms.Padding(0)
        Me.DGV_Elem.MultiSelect = False
        Me.DGV_Elem.Name = "DGV_Elem"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Elem.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_Elem.RowHeadersVisible = False
        Me.DGV_Elem.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.DGV_Elem.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_Elem.RowTemplate.Height = 18
        Me.DGV_Elem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Elem.Size = New System.Drawing.Size(547, 236)
        Me.DGV_Elem.TabIndex = 79
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RB_Towary)
        Me.Panel1.Controls.Add(Me.RB_PZ)
        Me.Panel1.Controls.Add(Me.RB_PW)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(188, 66)
        Me.Panel1.TabIndex = 80
        '
        'RB_Towary
        '
        Me.RB_Towary.AutoSize = True
        Me.RB_Towary.BackColor = System.Drawing.Color.Transparent
        Me.RB_Towary.Location = New System.Drawing.Point(10, 44)
        Me.RB_Towary.Name = "RB_Towary"
        Me.RB_Towary.Size = New System.Drawing.Size(114, 17)
        Me.RB_Towary.TabIndex = 77
        Me.RB_Towary.Text = "Kartoteka towarów"
        Me.RB_Towary.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button_Szukaj)
        Me.Panel2.Controls.Add(Me.TextBox_Szukaj)
        Me.Panel2.Controls.Add(Me.DGV_Dok)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(189, 236)
        Me.Panel2.TabIndex = 81
        '
        'Button_Szukaj
        '
        Me.Button_Szukaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Szukaj.BackgroundImage = CType(resources.GetObject("Button_Szukaj.BackgroundImage"), System.Drawing.Image)
        Me.Button_Szukaj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Szukaj.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button_Szukaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Szukaj.Location = New System.Drawing.Point(123, 212)
        Me.Button_Szukaj.Margin = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.Button_Szukaj.Name = "Button_Szukaj"
        Me.Button_Szukaj.Size = New System.Drawing.Size(66, 24)
        Me.Button_Szukaj.TabIndex = 88
        Me.Button_Szukaj.Text = "Szukaj"
        Me.Button_Szukaj.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Szukaj.UseVisualStyleBackColor = True
        '
        'TextBox_Szukaj
        '
        Me.TextBox_Szukaj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Szukaj.Location = New System.Drawing.Point(4, 214)
        Me.TextBox_Szukaj.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.TextBox_Szukaj.Name = "TextBox_Szukaj"
        Me.TextBox_Szukaj.Size = New System.Drawing.Size(116, 20)
        Me.TextBox_Szukaj.TabIndex = 73
        '
        'DGV_Dok
        '
        Me.DGV_Dok.AccessibleName = ""
        Me.DGV_Dok.AllowUserToAddRows = False
        Me.DGV_Dok.AllowUserToDeleteRows = False
        Me.DGV_Dok.AllowUserToResizeRows = False
        Me.DGV_Dok.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Dok.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.DGV_Dok.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGV_Dok.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Orange
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Dok.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_Dok.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Dok.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_DokumentID, Me.DGV_Dokument})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Dok.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGV_Dok.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV_Dok.EnableHeadersVisualStyles = False
        Me.DGV_Dok.GridColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Dok.Location = New System.Drawing.Point(1, 0)
        Me.DGV_Dok.Margin = New System.Windows.Forms.Padding(0)
        Me.DGV_Dok.MultiSelect = False
        Me.DGV_Dok.Name = "DGV_Dok"
        Me.DGV_Dok.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Dok.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGV_Dok.RowHeadersVisible = False
        Me.DGV_Dok.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.DGV_Dok.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DGV_Dok.RowTemplate.Height = 18
        Me.DGV_Dok.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Dok.Size = New System.Drawing.Size(188, 212)
        Me.DGV_Dok.TabIndex = 72
        '
        'DGV_DokumentID
        '
        Me.DGV_DokumentID.DataPropertyName = "dok_Id"
        Me.DGV_DokumentID.HeaderText = "ID"
        Me.DGV_DokumentID.Name = "DGV_DokumentID"
        Me.DGV_DokumentID.ReadOnly = True
        Me.DGV_DokumentID.Visible = False
        '
        'DGV_Dokument
        '
        Me.DGV_Dokument.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGV_Dokument.DataPropertyName = "dok_NrPelny"
        Me.DGV_Dokument.HeaderText = "Dokument"
        Me.DGV_Dokument.Name = "DGV_Dokument"
        Me.DGV_Dokument.ReadOnly = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(12, 12)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 78)
        Me.TableLayoutPanel2.TabIndex = 82
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.SplitContainer1, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(12, 96)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(760, 252)
        Me.TableLayoutPanel3.TabIndex = 83
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 6)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(748, 240)
        Me.SplitContainer1.SplitterDistance = 193
        Me.SplitContainer1.TabIndex = 84
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.DGV_Elem)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(547, 236)
        Me.Panel3.TabIndex = 80
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(233, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(268, 78)
        Me.TableLayoutPanel1.TabIndex = 83
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RB_Ilosc_Z_Reka)
        Me.Panel4.Controls.Add(Me.RB_Ilosc_Z_Dok)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(6, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(256, 66)
        Me.Panel4.TabIndex = 80
        '
        'Button_Drukuj
        '
        Me.Button_Drukuj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Drukuj.BackgroundImage = CType(resources.GetObject("Button_Drukuj.BackgroundImage"), System.Drawing.Image)
        Me.Button_Drukuj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Drukuj.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button_Drukuj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Drukuj.Image = CType(resources.GetObject("Button_Drukuj.Image"), System.Drawing.Image)
        Me.Button_Drukuj.Location = New System.Drawing.Point(519, 36)
        Me.Button_Drukuj.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Button_Drukuj.Name = "Button_Drukuj"
        Me.Button_Drukuj.Size = New System.Drawing.Size(155, 54)
        Me.Button_Drukuj.TabIndex = 84
        Me.Button_Drukuj.Text = "Drukuj"
        Me.Button_Drukuj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Drukuj.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Drukuj.UseVisualStyleBackColor = True
        '
        'Button_Odswiez
        '
        Me.Button_Odswiez.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Odswiez.BackgroundImage = CType(resources.GetObject("Button_Odswiez.BackgroundImage"), System.Drawing.Image)
        Me.Button_Odswiez.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Odswiez.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button_Odswiez.Image = CType(resources.GetObject("Button_Odswiez.Image"), System.Drawing.Image)
        Me.Button_Odswiez.Location = New System.Drawing.Point(684, 36)
        Me.Button_Odswiez.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Button_Odswiez.Name = "Button_Odswiez"
        Me.Button_Odswiez.Size = New System.Drawing.Size(88, 54)
        Me.Button_Odswiez.TabIndex = 85
        Me.Button_Odswiez.Text = "Odśwież"
        Me.Button_Odswiez.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Odswiez.UseVisualStyleBackColor = True
        '
        'ComboBox_Etykieta
        '
        Me.ComboBox_Etykieta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Etykieta.FormattingEnabled = True
        Me.ComboBox_Etykieta.Location = New System.Drawing.Point(578, 12)
        Me.ComboBox_Etykieta.Name = "ComboBox_Etykieta"
        Me.ComboBox_Etykieta.Size = New System.Drawing.Size(175, 21)
        Me.ComboBox_Etykieta.TabIndex = 86
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(527, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "Etykieta"
        '
        'TSP1
        '
        Me.TSP1.Name = "TSP1"
        Me.TSP1.Size = New System.Drawing.Size(100, 23)
        Me.TSP1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.TSP1.Visible = False
        '
        'DGV_Elem_ID
        '
        Me.DGV_Elem_ID.DataPropertyName = "ob_Id"
        Me.DGV_Elem_ID.HeaderText = "ID"
        Me.DGV_Elem_ID.Name = "DGV_Elem_ID"
        Me.DGV_Elem_ID.ReadOnly = True
        Me.DGV_Elem_ID.Visible = False
        '
        'DGV_Elem_Kod
        '
        Me.DGV_Elem_Kod.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_Elem_Kod.DataPropertyName = "tw_Symbol"
        Me.DGV_Elem_Kod.HeaderText = "Symbol"
        Me.DGV_Elem_Kod.Name = "DGV_Elem_Kod"
        Me.DGV_Elem_Kod.ReadOnly = True
        Me.DGV_Elem_Kod.Width = 71
        '
        'DGV_Elem_Nazwa
        '
        Me.DGV_Elem_Nazwa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGV_Elem_Nazwa.DataPropertyName = "tw_Nazwa"
        Me.DGV_Elem_Nazwa.HeaderText = "Nazwa"
        Me.DGV_Elem_Nazwa.Name = "DGV_Elem_Nazwa"
        Me.DGV_Elem_Nazwa.ReadOnly = True
        '
        'DGV_Elem_EAN
        '
        Me.DGV_Elem_EAN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_Elem_EAN.DataPropertyName = "tw_PodstKodKresk"
        Me.DGV_Elem_EAN.HeaderText = "EAN"
        Me.DGV_Elem_EAN.Name = "DGV_Elem_EAN"
        Me.DGV_Elem_EAN.ReadOnly = True
        Me.DGV_Elem_EAN.Width = 56
        '
        'DGV_Elem_CNetto
        '
        Me.DGV_Elem_CNetto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Elem_CNetto.DataPropertyName = "ob_CenaNetto"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0,00"
        Me.DGV_Elem_CNetto.DefaultCellStyle = DataGridViewCellStyle9
        Me.DGV_Elem_CNetto.HeaderText = "C.Netto"
        Me.DGV_Elem_CNetto.Name = "DGV_Elem_CNetto"
        Me.DGV_Elem_CNetto.Width = 60
        '
        'DGV_Elem_CBrutto
        '
        Me.DGV_Elem_CBrutto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Elem_CBrutto.DataPropertyName = "ob_CenaBrutto"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0,00"
        Me.DGV_Elem_CBrutto.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGV_Elem_CBrutto.HeaderText = "C.Brutto"
        Me.DGV_Elem_CBrutto.Name = "DGV_Elem_CBrutto"
        Me.DGV_Elem_CBrutto.Width = 60
        '
        'DGV_Elem_Ilosc
        '
        Me.DGV_Elem_Ilosc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Elem_Ilosc.DataPropertyName = "ob_IloscMag"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N0"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DGV_Elem_Ilosc.DefaultCellStyle = DataGridViewCellStyle11
        Me.DGV_Elem_Ilosc.HeaderText = "Ilość"
        Me.DGV_Elem_Ilosc.Name = "DGV_Elem_Ilosc"
        Me.DGV_Elem_Ilosc.ReadOnly = True
        Me.DGV_Elem_Ilosc.Width = 60
        '
        'DGV_Elem_Etykiet
        '
        Me.DGV_Elem_Etykiet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N0"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DGV_Elem_Etykiet.DefaultCellStyle = DataGridViewCellStyle12
        Me.DGV_Elem_Etykiet.HeaderText = "Ilość etykiet"
        Me.DGV_Elem_Etykiet.Name = "DGV_Elem_Etykiet"
        Me.DGV_Elem_Etykiet.Width = 60
        '
        'DGV_Elem_Opis
        '
        Me.DGV_Elem_Opis.DataPropertyName = "tw_Opis"
        Me.DGV_Elem_Opis.HeaderText = "Opis"
        Me.DGV_Elem_Opis.Name = "DGV_Elem_Opis"
        Me.DGV_Elem_Opis.Visible = False
        '
        'Form_Zebra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 383)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox_Etykieta)
        Me.Controls.Add(Me.Button_Odswiez)
        Me.Controls.Add(Me.Button_Drukuj)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.MinimumSize = New System.Drawing.Size(792, 378)
        Me.Name = "Form_Zebra"
        Me.Text = "SOLLAZO Zebra SGT"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel2, 0)
        Me.Controls.SetChildIndex(Me.TableLayoutPanel3, 0)
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        Me.Controls.SetChildIndex(Me.Button_Drukuj, 0)
        Me.Controls.SetChildIndex(Me.Button_Odswiez, 0)
        Me.Controls.SetChildIndex(Me.ComboBox_Etykieta, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        CType(Me.DGV_Elem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DGV_Dok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RB_Ilosc_Z_Reka As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Ilosc_Z_Dok As System.Windows.Forms.RadioButton
    Public WithEvents DGV_Elem As System.Windows.Forms.DataGridView
    Friend WithEvents RB_PZ As System.Windows.Forms.RadioButton
    Friend WithEvents RB_PW As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents DGV_Dok As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents Button_Drukuj As System.Windows.Forms.Button
    Public WithEvents Button_Odswiez As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Etykieta As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TSP1 As System.Windows.Forms.ToolStripProgressBar
    Public WithEvents Button_Szukaj As System.Windows.Forms.Button
    Friend WithEvents TextBox_Szukaj As System.Windows.Forms.TextBox
    Friend WithEvents DGV_DokumentID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Dokument As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RB_Towary As System.Windows.Forms.RadioButton
    Friend WithEvents DGV_Elem_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Elem_Kod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Elem_Nazwa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Elem_EAN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Elem_CNetto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Elem_CBrutto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Elem_Ilosc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Elem_Etykiet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Elem_Opis As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
