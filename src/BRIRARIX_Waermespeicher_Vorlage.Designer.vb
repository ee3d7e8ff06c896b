<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIRARIX_Waermespeicher_Vorlage
    Inherits System.Windows.Forms.Form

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
        Me.GetTopDataGrid = New System.Windows.Forms.DataGridView()
        Me.TopNumberColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TopCheckColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TopNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TopCountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SelectAllButton = New System.Windows.Forms.Button()
        Me.SelectNoneButton = New System.Windows.Forms.Button()
        Me.GetSelectionComboBox = New System.Windows.Forms.ComboBox()
        Me.GetBottomDataGrid = New System.Windows.Forms.DataGridView()
        Me.BottomColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BottomColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BottomColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BottomColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BottomColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BottomColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BottomColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BottomColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BottomColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        CType(Me.GetTopDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetBottomDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GetTopDataGrid
        '
        Me.GetTopDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetTopDataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TopNumberColumn, Me.TopCheckColumn, Me.TopNameColumn, Me.TopCountColumn})
        Me.GetTopDataGrid.Location = New System.Drawing.Point(12, 12)
        Me.GetTopDataGrid.Name = "GetTopDataGrid"
        Me.GetTopDataGrid.Size = New System.Drawing.Size(454, 144)
        Me.GetTopDataGrid.TabIndex = 0
        Me.GetTopDataGrid.AllowUserToAddRows = False
        Me.GetTopDataGrid.AllowUserToDeleteRows = False
        Me.GetTopDataGrid.AllowUserToResizeRows = False
        Me.GetTopDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GetTopDataGrid.BackgroundColor = System.Drawing.Color.White
        Me.GetTopDataGrid.MultiSelect = False
        Me.GetTopDataGrid.RowHeadersVisible = False
        Me.GetTopDataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'TopNumberColumn
        '
        Me.TopNumberColumn.Visible = False
        Me.TopNumberColumn.Name = "TopNumberColumn"
        '
        'TopCheckColumn
        '
        Me.TopCheckColumn.Name = "TopCheckColumn"
        '
        'TopNameColumn
        '
        Me.TopNameColumn.ReadOnly = True
        Me.TopNameColumn.Name = "TopNameColumn"
        '
        'TopCountColumn
        '
        Me.TopCountColumn.ReadOnly = True
        Me.TopCountColumn.Name = "TopCountColumn"
        '
        'SelectAllButton
        '
        Me.SelectAllButton.Location = New System.Drawing.Point(472, 12)
        Me.SelectAllButton.Name = "SelectAllButton"
        Me.SelectAllButton.Size = New System.Drawing.Size(96, 23)
        Me.SelectAllButton.TabIndex = 5
        Me.SelectAllButton.Text = "Alle"
        Me.SelectAllButton.UseVisualStyleBackColor = True
        '
        'SelectNoneButton
        '
        Me.SelectNoneButton.Location = New System.Drawing.Point(472, 41)
        Me.SelectNoneButton.Name = "SelectNoneButton"
        Me.SelectNoneButton.Size = New System.Drawing.Size(96, 23)
        Me.SelectNoneButton.TabIndex = 6
        Me.SelectNoneButton.Text = "Keine"
        Me.SelectNoneButton.UseVisualStyleBackColor = True
        '
        'GetSelectionComboBox
        '
        Me.GetSelectionComboBox.Location = New System.Drawing.Point(472, 133)
        Me.GetSelectionComboBox.Name = "GetSelectionComboBox"
        Me.GetSelectionComboBox.Size = New System.Drawing.Size(200, 21)
        Me.GetSelectionComboBox.TabIndex = 7
        Me.GetSelectionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetSelectionComboBox.FormattingEnabled = True
        '
        'GetBottomDataGrid
        '
        Me.GetBottomDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetBottomDataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BottomColumn1, Me.BottomColumn2, Me.BottomColumn3, Me.BottomColumn4, Me.BottomColumn5, Me.BottomColumn6, Me.BottomColumn7, Me.BottomColumn8, Me.BottomColumn9})
        Me.GetBottomDataGrid.Location = New System.Drawing.Point(12, 166)
        Me.GetBottomDataGrid.Name = "GetBottomDataGrid"
        Me.GetBottomDataGrid.Size = New System.Drawing.Size(819, 261)
        Me.GetBottomDataGrid.TabIndex = 8
        Me.GetBottomDataGrid.AllowUserToAddRows = False
        Me.GetBottomDataGrid.AllowUserToDeleteRows = False
        Me.GetBottomDataGrid.AllowUserToResizeRows = False
        Me.GetBottomDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GetBottomDataGrid.BackgroundColor = System.Drawing.Color.White
        Me.GetBottomDataGrid.MultiSelect = False
        Me.GetBottomDataGrid.RowHeadersVisible = False
        Me.GetBottomDataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GetBottomDataGrid.ReadOnly = True
        '
        'BottomColumn1
        '
        Me.BottomColumn1.Visible = False
        Me.BottomColumn1.Name = "BottomColumn1"
        '
        'BottomColumn2
        '
        Me.BottomColumn2.Name = "BottomColumn2"
        '
        'BottomColumn3
        '
        Me.BottomColumn3.Name = "BottomColumn3"
        '
        'BottomColumn4
        '
        Me.BottomColumn4.Name = "BottomColumn4"
        '
        'BottomColumn5
        '
        Me.BottomColumn5.Name = "BottomColumn5"
        '
        'BottomColumn6
        '
        Me.BottomColumn6.Name = "BottomColumn6"
        '
        'BottomColumn7
        '
        Me.BottomColumn7.Name = "BottomColumn7"
        '
        'BottomColumn8
        '
        Me.BottomColumn8.Name = "BottomColumn8"
        '
        'BottomColumn9
        '
        Me.BottomColumn9.Name = "BottomColumn9"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ApplyButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CloseButton, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(319, 437)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(204, 30)
        Me.TableLayoutPanel1.TabIndex = 18
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(3, 3)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(96, 23)
        Me.ApplyButton.TabIndex = 19
        Me.ApplyButton.Text = "Übernehmen"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(105, 3)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(96, 23)
        Me.CloseButton.TabIndex = 20
        Me.CloseButton.Text = "Schließen"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'BRIRARIX_Waermespeicher_Vorlage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(843, 477)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GetBottomDataGrid)
        Me.Controls.Add(Me.GetSelectionComboBox)
        Me.Controls.Add(Me.SelectNoneButton)
        Me.Controls.Add(Me.SelectAllButton)
        Me.Controls.Add(Me.GetTopDataGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BRIRARIX_Waermespeicher_Vorlage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wärmespeichervorlage"
        CType(Me.GetTopDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetBottomDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GetTopDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TopNumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TopCheckColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TopNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TopCountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelectAllButton As System.Windows.Forms.Button
    Friend WithEvents SelectNoneButton As System.Windows.Forms.Button
    Friend WithEvents GetSelectionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GetBottomDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BottomColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BottomColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BottomColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BottomColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BottomColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BottomColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BottomColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BottomColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BottomColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
End Class
