<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIRARIX_Kessel_Vorlage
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
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SelectionGroup = New System.Windows.Forms.GroupBox()
        Me.UpperGrid = New System.Windows.Forms.DataGridView()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ValueComboBox = New System.Windows.Forms.ComboBox()
        Me.TypeComboBox = New System.Windows.Forms.ComboBox()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.DeclineButton = New System.Windows.Forms.Button()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.GridGroup = New System.Windows.Forms.GroupBox()
        Me.LowerGrid = New System.Windows.Forms.DataGridView()
        Me.IdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OutletColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SelectedColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReferenceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CircuitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.HiddenColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnabledColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.StateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SelectionGroup.SuspendLayout()
        CType(Me.UpperGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
        CType(Me.LowerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SelectionGroup
        '
        Me.SelectionGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SelectionGroup.AutoSize = True
        Me.SelectionGroup.Controls.Add(Me.UpperGrid)
        Me.SelectionGroup.Controls.Add(Me.NoteLabel)
        Me.SelectionGroup.Controls.Add(Me.TitleLabel)
        Me.SelectionGroup.Controls.Add(Me.ValueComboBox)
        Me.SelectionGroup.Controls.Add(Me.TypeComboBox)
        Me.SelectionGroup.Controls.Add(Me.ConfirmButton)
        Me.SelectionGroup.Controls.Add(Me.DeclineButton)
        Me.SelectionGroup.Controls.Add(Me.LogoPictureBox)
        Me.SelectionGroup.Location = New System.Drawing.Point(15, 12)
        Me.SelectionGroup.Name = "GroupBox1"
        Me.SelectionGroup.Size = New System.Drawing.Size(835, 213)
        Me.SelectionGroup.TabIndex = 181
        Me.SelectionGroup.TabStop = False
        Me.SelectionGroup.Text = "Auswahl Vorlage"
        '
        'UpperGrid
        '
        Me.UpperGrid.AllowUserToAddRows = False
        Me.UpperGrid.AllowUserToDeleteRows = False
        Me.UpperGrid.AllowUserToResizeRows = False
        Me.UpperGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.UpperGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.UpperGrid.BackgroundColor = System.Drawing.Color.White
        Me.UpperGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UpperGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.UpperGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.UpperGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HiddenColumn, Me.EnabledColumn, Me.StateColumn, Me.ValueColumn})
        Me.UpperGrid.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.UpperGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.UpperGrid.EnableHeadersVisualStyles = False
        Me.UpperGrid.Location = New System.Drawing.Point(6, 19)
        Me.UpperGrid.MultiSelect = False
        Me.UpperGrid.Name = "DataGridView1"
        Me.UpperGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.UpperGrid.RowHeadersVisible = False
        Me.UpperGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.UpperGrid.Size = New System.Drawing.Size(454, 144)
        Me.UpperGrid.TabIndex = 208
        '
        'NoteLabel
        '
        Me.NoteLabel.Location = New System.Drawing.Point(493, 46)
        Me.NoteLabel.Name = "Label2"
        Me.NoteLabel.Size = New System.Drawing.Size(157, 23)
        Me.NoteLabel.TabIndex = 207
        Me.NoteLabel.Text = "Alarmauslösung ab >="
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(493, 19)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(157, 23)
        Me.TitleLabel.TabIndex = 206
        Me.TitleLabel.Text = "Alarmauslösung ab <="
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ValueComboBox
        '
        Me.ValueComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ValueComboBox.FormattingEnabled = True
        Me.ValueComboBox.Location = New System.Drawing.Point(656, 43)
        Me.ValueComboBox.Name = "ComboBox2"
        Me.ValueComboBox.Size = New System.Drawing.Size(79, 21)
        Me.ValueComboBox.TabIndex = 205
        '
        'TypeComboBox
        '
        Me.TypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeComboBox.FormattingEnabled = True
        Me.TypeComboBox.Location = New System.Drawing.Point(656, 16)
        Me.TypeComboBox.Name = "ComboBox1"
        Me.TypeComboBox.Size = New System.Drawing.Size(79, 21)
        Me.TypeComboBox.TabIndex = 204
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.SystemColors.Control
        Me.ConfirmButton.Location = New System.Drawing.Point(122, 169)
        Me.ConfirmButton.Name = "Button12"
        Me.ConfirmButton.Size = New System.Drawing.Size(100, 25)
        Me.ConfirmButton.TabIndex = 201
        Me.ConfirmButton.Text = "Öffnen"
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'DeclineButton
        '
        Me.DeclineButton.BackColor = System.Drawing.SystemColors.Control
        Me.DeclineButton.Location = New System.Drawing.Point(228, 169)
        Me.DeclineButton.Name = "Button18"
        Me.DeclineButton.Size = New System.Drawing.Size(100, 25)
        Me.DeclineButton.TabIndex = 203
        Me.DeclineButton.Text = "Want 360"
        Me.DeclineButton.UseVisualStyleBackColor = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(AppResources.GetBitmap40(), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(789, 16)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(0)
        Me.LogoPictureBox.Name = "PictureBox11"
        Me.LogoPictureBox.Size = New System.Drawing.Size(36, 36)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 8
        Me.LogoPictureBox.TabStop = False
        '
        'GridGroup
        '
        Me.GridGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridGroup.Controls.Add(Me.LowerGrid)
        Me.GridGroup.Controls.Add(Me.SaveButton)
        Me.GridGroup.Location = New System.Drawing.Point(15, 230)
        Me.GridGroup.Name = "GroupBox2"
        Me.GridGroup.Size = New System.Drawing.Size(835, 338)
        Me.GridGroup.TabIndex = 182
        Me.GridGroup.TabStop = False
        Me.GridGroup.Text = "Zu überwachende Objekte"
        '
        'LowerGrid
        '
        Me.LowerGrid.AllowUserToAddRows = False
        Me.LowerGrid.AllowUserToDeleteRows = False
        Me.LowerGrid.AllowUserToResizeRows = False
        Me.LowerGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LowerGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.LowerGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.LowerGrid.BackgroundColor = System.Drawing.Color.White
        Me.LowerGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LowerGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.LowerGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LowerGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdColumn, Me.NameColumn, Me.CodeColumn, Me.StatusColumn, Me.AmountColumn, Me.QuantityColumn, Me.CountColumn, Me.DateColumn, Me.TimeColumn, Me.PriceColumn, Me.OutletColumn, Me.SelectedColumn, Me.ReferenceColumn, Me.CircuitColumn, Me.LevelColumn})
        Me.LowerGrid.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LowerGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.LowerGrid.EnableHeadersVisualStyles = False
        Me.LowerGrid.Location = New System.Drawing.Point(6, 19)
        Me.LowerGrid.MultiSelect = False
        Me.LowerGrid.Name = "DataGridView2"
        Me.LowerGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.LowerGrid.RowHeadersVisible = False
        Me.LowerGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LowerGrid.Size = New System.Drawing.Size(819, 261)
        Me.LowerGrid.TabIndex = 222
        '
        'IdColumn
        '
        Me.IdColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.IdColumn.Frozen = True
        Me.IdColumn.HeaderText = "IDKessel"
        Me.IdColumn.Name = "DataGridViewTextBoxColumn1"
        Me.IdColumn.ReadOnly = True
        Me.IdColumn.Visible = False
        '
        'NameColumn
        '
        Me.NameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.NameColumn.Frozen = True
        Me.NameColumn.HeaderText = "Objekt"
        Me.NameColumn.Name = "DataGridViewCheckBoxColumn1"
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NameColumn.Width = 140
        '
        'CodeColumn
        '
        Me.CodeColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.CodeColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.CodeColumn.HeaderText = "Zustand"
        Me.CodeColumn.Name = "DataGridViewTextBoxColumn2"
        Me.CodeColumn.ReadOnly = True
        Me.CodeColumn.Width = 80
        '
        'StatusColumn
        '
        Me.StatusColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        Me.StatusColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.StatusColumn.HeaderText = "Temperatur °C 430 >="
        Me.StatusColumn.Name = "DataGridViewTextBoxColumn3"
        Me.StatusColumn.ReadOnly = True
        Me.StatusColumn.Width = 71
        '
        'AmountColumn
        '
        Me.AmountColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "N1"
        Me.AmountColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.AmountColumn.HeaderText = "Rauchgas Eintritt Temperatur °C >="
        Me.AmountColumn.Name = "DataGridViewTextBoxColumn4"
        Me.AmountColumn.ReadOnly = True
        Me.AmountColumn.Width = 131
        '
        'QuantityColumn
        '
        Me.QuantityColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Format = "N0"
        Me.QuantityColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.QuantityColumn.HeaderText = "Druck Eintritt Kamin bar >="
        Me.QuantityColumn.Name = "Column5"
        Me.QuantityColumn.ReadOnly = True
        Me.QuantityColumn.Width = 128
        '
        'CountColumn
        '
        Me.CountColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Format = "N1"
        Me.CountColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.CountColumn.HeaderText = "Rücklauf Temperatur °C >="
        Me.CountColumn.Name = "Column6"
        Me.CountColumn.ReadOnly = True
        Me.CountColumn.Width = 109
        '
        'DateColumn
        '
        Me.DateColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Format = "N0"
        Me.DateColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.DateColumn.HeaderText = "Temperatur nach Mischer °C <="
        Me.DateColumn.Name = "Column7"
        Me.DateColumn.ReadOnly = True
        Me.DateColumn.Width = 107
        '
        'TimeColumn
        '
        Me.TimeColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Format = "N1"
        Me.TimeColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.TimeColumn.HeaderText = "Temperatur UK °C >="
        Me.TimeColumn.Name = "Column8"
        Me.TimeColumn.ReadOnly = True
        Me.TimeColumn.Width = 81
        '
        'PriceColumn
        '
        Me.PriceColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Format = "N1"
        Me.PriceColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.PriceColumn.HeaderText = "Pumpenheizfläche Temperatur °C >="
        Me.PriceColumn.Name = "Column9"
        Me.PriceColumn.ReadOnly = True
        Me.PriceColumn.Width = 154
        '
        'OutletColumn
        '
        Me.OutletColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Format = "N1"
        Me.OutletColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.OutletColumn.HeaderText = "Heizfläche Ausgang Temperatur °C >="
        Me.OutletColumn.Name = "Column10"
        Me.OutletColumn.ReadOnly = True
        Me.OutletColumn.Width = 145
        '
        'SelectedColumn
        '
        Me.SelectedColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SelectedColumn.HeaderText = "Alarmauslösung ab <="
        Me.SelectedColumn.Name = "DataGridViewTextBoxColumn5"
        Me.SelectedColumn.ReadOnly = True
        Me.SelectedColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SelectedColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SelectedColumn.Width = 163
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Format = "N0"
        Me.ReferenceColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.ReferenceColumn.HeaderText = "Brennstoff Feuchtigkeit % >="
        Me.ReferenceColumn.Name = "Column11"
        Me.ReferenceColumn.ReadOnly = True
        Me.ReferenceColumn.Width = 123
        '
        'CircuitColumn
        '
        Me.CircuitColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Format = "N1"
        Me.CircuitColumn.DefaultCellStyle = DataGridViewCellStyle14
        Me.CircuitColumn.HeaderText = "Heizkreise Alarm Temperatur °C <="
        Me.CircuitColumn.Name = "Column12"
        Me.CircuitColumn.ReadOnly = True
        Me.CircuitColumn.Width = 147
        '
        'LevelColumn
        '
        Me.LevelColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.Format = "N1"
        Me.LevelColumn.DefaultCellStyle = DataGridViewCellStyle15
        Me.LevelColumn.HeaderText = "Brennstoff Masse Füllstand Mindest %"
        Me.LevelColumn.Name = "DataGridViewTextBoxColumn6"
        Me.LevelColumn.ReadOnly = True
        Me.LevelColumn.Width = 163
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.SaveButton.BackColor = System.Drawing.SystemColors.Control
        Me.SaveButton.Location = New System.Drawing.Point(311, 286)
        Me.SaveButton.Name = "Button10"
        Me.SaveButton.Size = New System.Drawing.Size(220, 46)
        Me.SaveButton.TabIndex = 221
        Me.SaveButton.Text = "Sende Anlagen-Request"
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.Location = New System.Drawing.Point(761, 574)
        Me.CloseButton.Name = "Button1"
        Me.CloseButton.Size = New System.Drawing.Size(89, 23)
        Me.CloseButton.TabIndex = 222
        Me.CloseButton.Text = "Übernehmen"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'HiddenColumn
        '
        Me.HiddenColumn.HeaderText = "IDKessel"
        Me.HiddenColumn.Name = "Column4"
        Me.HiddenColumn.ReadOnly = True
        Me.HiddenColumn.Visible = False
        '
        'EnabledColumn
        '
        Me.EnabledColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.NullValue = False
        Me.EnabledColumn.DefaultCellStyle = DataGridViewCellStyle16
        Me.EnabledColumn.FalseValue = "1"
        Me.EnabledColumn.HeaderText = "Überwachung"
        Me.EnabledColumn.Name = "Column1"
        Me.EnabledColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.EnabledColumn.TrueValue = "0"
        Me.EnabledColumn.Width = 68
        '
        'StateColumn
        '
        Me.StateColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        Me.StateColumn.DefaultCellStyle = DataGridViewCellStyle17
        Me.StateColumn.HeaderText = "Zustand"
        Me.StateColumn.Name = "Column2"
        Me.StateColumn.ReadOnly = True
        Me.StateColumn.Width = 300
        '
        'ValueColumn
        '
        Me.ValueColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        Me.ValueColumn.DefaultCellStyle = DataGridViewCellStyle18
        Me.ValueColumn.HeaderText = "Fehler"
        Me.ValueColumn.Name = "Column3"
        Me.ValueColumn.ReadOnly = True
        Me.ValueColumn.Width = 63
        '
        'BRIRARIX_Kessel_Vorlage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(865, 609)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.GridGroup)
        Me.Controls.Add(Me.SelectionGroup)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(833, 648)
        Me.Name = "BRIRARIX_Kessel_Vorlage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Anlagen Vorlage"
        Me.SelectionGroup.ResumeLayout(False)
        CType(Me.UpperGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.LowerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SelectionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents DeclineButton As System.Windows.Forms.Button
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents GridGroup As System.Windows.Forms.GroupBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents ValueComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents UpperGrid As System.Windows.Forms.DataGridView
    Friend WithEvents LowerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents IdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutletColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelectedColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReferenceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CircuitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LevelColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HiddenColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnabledColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents StateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
