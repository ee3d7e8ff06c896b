<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIRARIX_Waermepumpe_Vorlage
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.UpperGroupBox = New System.Windows.Forms.GroupBox()
        Me.FirstDataGridView = New System.Windows.Forms.DataGridView()
        Me.UpperGridColumnOne = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UpperGridCheckColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.UpperGridColumnThree = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UpperGridColumnFour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.SecondComboBox = New System.Windows.Forms.ComboBox()
        Me.FirstComboBox = New System.Windows.Forms.ComboBox()
        Me.FirstActionButton = New System.Windows.Forms.Button()
        Me.SecondActionButton = New System.Windows.Forms.Button()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.LowerGroupBox = New System.Windows.Forms.GroupBox()
        Me.SecondDataGridView = New System.Windows.Forms.DataGridView()
        Me.DismissButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.LowerGridColumnOne = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowerGridColumnTwo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowerGridColumnThree = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowerGridColumnFour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowerGridColumnFive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowerGridColumnSix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowerGridColumnSeven = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowerGridColumnEight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowerGridColumnNine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowerGridColumnTen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowerGridCheckColumnOne = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.LowerGridCheckColumnTwo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.ThirdComboBox = New System.Windows.Forms.ComboBox()
        Me.UpperGroupBox.SuspendLayout()
        CType(Me.FirstDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LowerGroupBox.SuspendLayout()
        CType(Me.SecondDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UpperGroupBox
        '
        Me.UpperGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpperGroupBox.AutoSize = True
        Me.UpperGroupBox.Controls.Add(Me.ThirdLabel)
        Me.UpperGroupBox.Controls.Add(Me.ThirdComboBox)
        Me.UpperGroupBox.Controls.Add(Me.FirstDataGridView)
        Me.UpperGroupBox.Controls.Add(Me.SecondLabel)
        Me.UpperGroupBox.Controls.Add(Me.FirstLabel)
        Me.UpperGroupBox.Controls.Add(Me.SecondComboBox)
        Me.UpperGroupBox.Controls.Add(Me.FirstComboBox)
        Me.UpperGroupBox.Controls.Add(Me.FirstActionButton)
        Me.UpperGroupBox.Controls.Add(Me.SecondActionButton)
        Me.UpperGroupBox.Controls.Add(Me.LogoPictureBox)
        Me.UpperGroupBox.Location = New System.Drawing.Point(15, 12)
        Me.UpperGroupBox.Name = "UpperGroupBox"
        Me.UpperGroupBox.Size = New System.Drawing.Size(1062, 213)
        Me.UpperGroupBox.TabIndex = 181
        Me.UpperGroupBox.TabStop = False
        Me.UpperGroupBox.Text = "Basis - Daten"
        '
        'FirstDataGridView
        '
        Me.FirstDataGridView.AllowUserToAddRows = False
        Me.FirstDataGridView.AllowUserToDeleteRows = False
        Me.FirstDataGridView.AllowUserToResizeRows = False
        Me.FirstDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.FirstDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.FirstDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.FirstDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FirstDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.FirstDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.FirstDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UpperGridColumnOne, Me.UpperGridCheckColumn, Me.UpperGridColumnThree, Me.UpperGridColumnFour})
        Me.FirstDataGridView.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FirstDataGridView.DefaultCellStyle = DataGridViewCellStyle1
        Me.FirstDataGridView.EnableHeadersVisualStyles = False
        Me.FirstDataGridView.Location = New System.Drawing.Point(6, 19)
        Me.FirstDataGridView.MultiSelect = False
        Me.FirstDataGridView.Name = "FirstDataGridView"
        Me.FirstDataGridView.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.FirstDataGridView.RowHeadersVisible = False
        Me.FirstDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FirstDataGridView.Size = New System.Drawing.Size(269, 144)
        Me.FirstDataGridView.TabIndex = 208
        '
        'UpperGridColumnOne
        '
        Me.UpperGridColumnOne.HeaderText = "id"
        Me.UpperGridColumnOne.Name = "UpperGridColumnOne"
        Me.UpperGridColumnOne.ReadOnly = True
        Me.UpperGridColumnOne.Visible = False
        '
        'UpperGridCheckColumn
        '
        Me.UpperGridCheckColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.NullValue = False
        Me.UpperGridCheckColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.UpperGridCheckColumn.FalseValue = "false"
        Me.UpperGridCheckColumn.HeaderText = "Wahl"
        Me.UpperGridCheckColumn.Name = "UpperGridCheckColumn"
        Me.UpperGridCheckColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.UpperGridCheckColumn.TrueValue = "true"
        Me.UpperGridCheckColumn.Width = 68
        '
        'UpperGridColumnThree
        '
        Me.UpperGridColumnThree.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        Me.UpperGridColumnThree.DefaultCellStyle = DataGridViewCellStyle3
        Me.UpperGridColumnThree.HeaderText = "Ausfallposition"
        Me.UpperGridColumnThree.Name = "UpperGridColumnThree"
        Me.UpperGridColumnThree.ReadOnly = True
        Me.UpperGridColumnThree.Width = 75
        '
        'UpperGridColumnFour
        '
        Me.UpperGridColumnFour.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.UpperGridColumnFour.DefaultCellStyle = DataGridViewCellStyle4
        Me.UpperGridColumnFour.HeaderText = "Zählwerk"
        Me.UpperGridColumnFour.Name = "UpperGridColumnFour"
        Me.UpperGridColumnFour.ReadOnly = True
        Me.UpperGridColumnFour.Width = 63
        '
        'SecondLabel
        '
        Me.SecondLabel.Location = New System.Drawing.Point(287, 46)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(241, 23)
        Me.SecondLabel.TabIndex = 207
        Me.SecondLabel.Text = "Auswahl Speicherdaten "
        Me.SecondLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FirstLabel
        '
        Me.FirstLabel.Location = New System.Drawing.Point(281, 19)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(247, 23)
        Me.FirstLabel.TabIndex = 206
        Me.FirstLabel.Text = "Ausfall der Wärmequelle"
        Me.FirstLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SecondComboBox
        '
        Me.SecondComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecondComboBox.FormattingEnabled = True
        Me.SecondComboBox.Location = New System.Drawing.Point(534, 43)
        Me.SecondComboBox.Name = "SecondComboBox"
        Me.SecondComboBox.Size = New System.Drawing.Size(79, 21)
        Me.SecondComboBox.TabIndex = 205
        '
        'FirstComboBox
        '
        Me.FirstComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FirstComboBox.FormattingEnabled = True
        Me.FirstComboBox.Location = New System.Drawing.Point(534, 16)
        Me.FirstComboBox.Name = "FirstComboBox"
        Me.FirstComboBox.Size = New System.Drawing.Size(79, 21)
        Me.FirstComboBox.TabIndex = 204
        '
        'FirstActionButton
        '
        Me.FirstActionButton.BackColor = System.Drawing.SystemColors.Control
        Me.FirstActionButton.Location = New System.Drawing.Point(39, 169)
        Me.FirstActionButton.Name = "FirstActionButton"
        Me.FirstActionButton.Size = New System.Drawing.Size(100, 25)
        Me.FirstActionButton.TabIndex = 201
        Me.FirstActionButton.Text = "Importieren..."
        Me.FirstActionButton.UseVisualStyleBackColor = False
        '
        'SecondActionButton
        '
        Me.SecondActionButton.BackColor = System.Drawing.SystemColors.Control
        Me.SecondActionButton.Location = New System.Drawing.Point(145, 169)
        Me.SecondActionButton.Name = "SecondActionButton"
        Me.SecondActionButton.Size = New System.Drawing.Size(100, 25)
        Me.SecondActionButton.TabIndex = 203
        Me.SecondActionButton.Text = "Importieren..."
        Me.SecondActionButton.UseVisualStyleBackColor = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(AppResources.GetBitmap40(), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(1023, 16)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(36, 36)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 8
        Me.LogoPictureBox.TabStop = False
        '
        'LowerGroupBox
        '
        Me.LowerGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LowerGroupBox.Controls.Add(Me.SecondDataGridView)
        Me.LowerGroupBox.Controls.Add(Me.DismissButton)
        Me.LowerGroupBox.Location = New System.Drawing.Point(15, 230)
        Me.LowerGroupBox.Name = "LowerGroupBox"
        Me.LowerGroupBox.Size = New System.Drawing.Size(1062, 338)
        Me.LowerGroupBox.TabIndex = 182
        Me.LowerGroupBox.TabStop = False
        Me.LowerGroupBox.Text = "Aggregierte Ergebnisse"
        '
        'SecondDataGridView
        '
        Me.SecondDataGridView.AllowUserToAddRows = False
        Me.SecondDataGridView.AllowUserToDeleteRows = False
        Me.SecondDataGridView.AllowUserToResizeRows = False
        Me.SecondDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SecondDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.SecondDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.SecondDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SecondDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.SecondDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SecondDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LowerGridColumnOne, Me.LowerGridColumnTwo, Me.LowerGridColumnThree, Me.LowerGridColumnFour, Me.LowerGridColumnFive, Me.LowerGridColumnSix, Me.LowerGridColumnSeven, Me.LowerGridColumnEight, Me.LowerGridColumnNine, Me.LowerGridColumnTen, Me.LowerGridCheckColumnOne, Me.LowerGridCheckColumnTwo})
        Me.SecondDataGridView.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SecondDataGridView.DefaultCellStyle = DataGridViewCellStyle5
        Me.SecondDataGridView.EnableHeadersVisualStyles = False
        Me.SecondDataGridView.Location = New System.Drawing.Point(6, 19)
        Me.SecondDataGridView.MultiSelect = False
        Me.SecondDataGridView.Name = "SecondDataGridView"
        Me.SecondDataGridView.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.SecondDataGridView.RowHeadersVisible = False
        Me.SecondDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SecondDataGridView.Size = New System.Drawing.Size(1046, 261)
        Me.SecondDataGridView.TabIndex = 222
        '
        'DismissButton
        '
        Me.DismissButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.DismissButton.BackColor = System.Drawing.SystemColors.Control
        Me.DismissButton.Location = New System.Drawing.Point(425, 286)
        Me.DismissButton.Name = "DismissButton"
        Me.DismissButton.Size = New System.Drawing.Size(220, 46)
        Me.DismissButton.TabIndex = 221
        Me.DismissButton.Text = "Ausgewählte übernehmen"
        Me.DismissButton.UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.Location = New System.Drawing.Point(988, 574)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(89, 23)
        Me.CloseButton.TabIndex = 222
        Me.CloseButton.Text = "Übernehmen"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'LowerGridColumnOne
        '
        Me.LowerGridColumnOne.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LowerGridColumnOne.Frozen = True
        Me.LowerGridColumnOne.HeaderText = "id"
        Me.LowerGridColumnOne.Name = "LowerGridColumnOne"
        Me.LowerGridColumnOne.ReadOnly = True
        Me.LowerGridColumnOne.Visible = False
        Me.LowerGridColumnOne.Width = 51
        '
        'LowerGridColumnTwo
        '
        Me.LowerGridColumnTwo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LowerGridColumnTwo.DefaultCellStyle = DataGridViewCellStyle6
        Me.LowerGridColumnTwo.Frozen = True
        Me.LowerGridColumnTwo.HeaderText = "Daten ID"
        Me.LowerGridColumnTwo.Name = "LowerGridColumnTwo"
        Me.LowerGridColumnTwo.ReadOnly = True
        Me.LowerGridColumnTwo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LowerGridColumnTwo.Width = 59
        '
        'LowerGridColumnThree
        '
        Me.LowerGridColumnThree.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        Me.LowerGridColumnThree.DefaultCellStyle = DataGridViewCellStyle7
        Me.LowerGridColumnThree.HeaderText = "Ausfallposition"
        Me.LowerGridColumnThree.Name = "LowerGridColumnThree"
        Me.LowerGridColumnThree.ReadOnly = True
        Me.LowerGridColumnThree.Width = 75
        '
        'LowerGridColumnFour
        '
        Me.LowerGridColumnFour.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Format = "N0"
        Me.LowerGridColumnFour.DefaultCellStyle = DataGridViewCellStyle8
        Me.LowerGridColumnFour.HeaderText = "Jahresstromkosten WP"
        Me.LowerGridColumnFour.Name = "LowerGridColumnFour"
        Me.LowerGridColumnFour.ReadOnly = True
        Me.LowerGridColumnFour.Width = 101
        '
        'LowerGridColumnFive
        '
        Me.LowerGridColumnFive.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Format = "N1"
        Me.LowerGridColumnFive.DefaultCellStyle = DataGridViewCellStyle9
        Me.LowerGridColumnFive.HeaderText = "Jahresarbeit WP"
        Me.LowerGridColumnFive.Name = "LowerGridColumnFive"
        Me.LowerGridColumnFive.ReadOnly = True
        Me.LowerGridColumnFive.Width = 53
        '
        'LowerGridColumnSix
        '
        Me.LowerGridColumnSix.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Format = "N0"
        Me.LowerGridColumnSix.DefaultCellStyle = DataGridViewCellStyle10
        Me.LowerGridColumnSix.HeaderText = "Jahresverbrauch zusätzlich"
        Me.LowerGridColumnSix.Name = "LowerGridColumnSix"
        Me.LowerGridColumnSix.ReadOnly = True
        Me.LowerGridColumnSix.Width = 91
        '
        'LowerGridColumnSeven
        '
        Me.LowerGridColumnSeven.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Format = "N1"
        Me.LowerGridColumnSeven.DefaultCellStyle = DataGridViewCellStyle11
        Me.LowerGridColumnSeven.HeaderText = "Gesamtkosten p.a."
        Me.LowerGridColumnSeven.Name = "LowerGridColumnSeven"
        Me.LowerGridColumnSeven.ReadOnly = True
        Me.LowerGridColumnSeven.Width = 53
        '
        'LowerGridColumnEight
        '
        Me.LowerGridColumnEight.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Format = ""
        Me.LowerGridColumnEight.DefaultCellStyle = DataGridViewCellStyle12
        Me.LowerGridColumnEight.HeaderText = "Jahresverbrauch Gesamt"
        Me.LowerGridColumnEight.Name = "LowerGridColumnEight"
        Me.LowerGridColumnEight.ReadOnly = True
        Me.LowerGridColumnEight.Width = 128
        '
        'LowerGridColumnNine
        '
        Me.LowerGridColumnNine.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Format = ""
        Me.LowerGridColumnNine.DefaultCellStyle = DataGridViewCellStyle13
        Me.LowerGridColumnNine.HeaderText = "Einsparung bezogen  "
        Me.LowerGridColumnNine.Name = "LowerGridColumnNine"
        Me.LowerGridColumnNine.ReadOnly = True
        Me.LowerGridColumnNine.Width = 109
        '
        'LowerGridColumnTen
        '
        Me.LowerGridColumnTen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Format = ""
        Me.LowerGridColumnTen.DefaultCellStyle = DataGridViewCellStyle14
        Me.LowerGridColumnTen.HeaderText = "Primärengergie [KWh]"
        Me.LowerGridColumnTen.Name = "LowerGridColumnTen"
        Me.LowerGridColumnTen.ReadOnly = True
        Me.LowerGridColumnTen.Width = 81
        '
        'LowerGridCheckColumnOne
        '
        Me.LowerGridCheckColumnOne.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LowerGridCheckColumnOne.HeaderText = "Kosteneinsparung pro Jahr"
        Me.LowerGridCheckColumnOne.Name = "LowerGridCheckColumnOne"
        Me.LowerGridCheckColumnOne.ReadOnly = True
        Me.LowerGridCheckColumnOne.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LowerGridCheckColumnOne.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.LowerGridCheckColumnOne.Width = 136
        '
        'LowerGridCheckColumnTwo
        '
        Me.LowerGridCheckColumnTwo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LowerGridCheckColumnTwo.HeaderText = "CO2 Einsparung pro Jahr"
        Me.LowerGridCheckColumnTwo.Name = "LowerGridCheckColumnTwo"
        Me.LowerGridCheckColumnTwo.ReadOnly = True
        Me.LowerGridCheckColumnTwo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.LowerGridCheckColumnTwo.Width = 157
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Location = New System.Drawing.Point(287, 73)
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdLabel.Size = New System.Drawing.Size(241, 23)
        Me.ThirdLabel.TabIndex = 210
        Me.ThirdLabel.Text = "Aufzufüllender Zeitraum"
        Me.ThirdLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ThirdComboBox
        '
        Me.ThirdComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ThirdComboBox.FormattingEnabled = True
        Me.ThirdComboBox.Location = New System.Drawing.Point(534, 70)
        Me.ThirdComboBox.Name = "ThirdComboBox"
        Me.ThirdComboBox.Size = New System.Drawing.Size(79, 21)
        Me.ThirdComboBox.TabIndex = 209
        '
        'BRIRARIX_Waermepumpe_Vorlage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1092, 609)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.LowerGroupBox)
        Me.Controls.Add(Me.UpperGroupBox)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(833, 648)
        Me.Name = "BRIRARIX_Waermepumpe_Vorlage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wärmepumpenvorlage"
        Me.UpperGroupBox.ResumeLayout(False)
        CType(Me.FirstDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LowerGroupBox.ResumeLayout(False)
        CType(Me.SecondDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UpperGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FirstActionButton As System.Windows.Forms.Button
    Friend WithEvents SecondActionButton As System.Windows.Forms.Button
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LowerGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents DismissButton As System.Windows.Forms.Button
    Friend WithEvents SecondComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FirstComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents FirstDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SecondDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents UpperGridColumnOne As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpperGridCheckColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UpperGridColumnThree As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpperGridColumnFour As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridColumnOne As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridColumnTwo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridColumnThree As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridColumnFour As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridColumnFive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridColumnSix As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridColumnSeven As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridColumnEight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridColumnNine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridColumnTen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowerGridCheckColumnOne As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LowerGridCheckColumnTwo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdComboBox As System.Windows.Forms.ComboBox
End Class
