<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VLB_Zeitreihendarstellung_Energie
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
        Me.dgvAnlagengesamtuebersicht = New System.Windows.Forms.DataGridView()
        Me.ColumnNummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnAktiviert = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTyp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEingaenge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnAusgaenge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnInbetriebnahme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnLeistung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvAnlagengesamtuebersicht, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvAnlagengesamtuebersicht
        '
        Me.dgvAnlagengesamtuebersicht.AllowUserToAddRows = False
        Me.dgvAnlagengesamtuebersicht.AllowUserToDeleteRows = False
        Me.dgvAnlagengesamtuebersicht.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAnlagengesamtuebersicht.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnNummer, Me.ColumnAktiviert, Me.ColumnName, Me.ColumnTyp, Me.ColumnEingaenge, Me.ColumnAusgaenge, Me.ColumnInbetriebnahme, Me.ColumnLeistung})
        Me.dgvAnlagengesamtuebersicht.ReadOnly = True
        Me.dgvAnlagengesamtuebersicht.Location = New System.Drawing.Point(12, 12)
        Me.dgvAnlagengesamtuebersicht.Name = "dgvAnlagengesamtuebersicht"
        Me.dgvAnlagengesamtuebersicht.Size = New System.Drawing.Size(776, 376)
        Me.dgvAnlagengesamtuebersicht.TabIndex = 0
        '
        'ColumnNummer
        '
        Me.ColumnNummer.HeaderText = "Nr."
        Me.ColumnNummer.Name = "ColumnNummer"
        Me.ColumnNummer.ReadOnly = True
        '
        'ColumnAktiviert
        '
        Me.ColumnAktiviert.HeaderText = "Aktiviert"
        Me.ColumnAktiviert.Name = "ColumnAktiviert"
        Me.ColumnAktiviert.ReadOnly = True
        '
        'ColumnName
        '
        Me.ColumnName.HeaderText = "Name"
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.ReadOnly = True
        '
        'ColumnTyp
        '
        Me.ColumnTyp.HeaderText = "Typ"
        Me.ColumnTyp.Name = "ColumnTyp"
        Me.ColumnTyp.ReadOnly = True
        '
        'ColumnEingaenge
        '
        Me.ColumnEingaenge.HeaderText = "Eingänge"
        Me.ColumnEingaenge.Name = "ColumnEingaenge"
        Me.ColumnEingaenge.ReadOnly = True
        '
        'ColumnAusgaenge
        '
        Me.ColumnAusgaenge.HeaderText = "Ausgänge"
        Me.ColumnAusgaenge.Name = "ColumnAusgaenge"
        Me.ColumnAusgaenge.ReadOnly = True
        '
        'ColumnInbetriebnahme
        '
        Me.ColumnInbetriebnahme.HeaderText = "Inbetriebnahme"
        Me.ColumnInbetriebnahme.Name = "ColumnInbetriebnahme"
        Me.ColumnInbetriebnahme.ReadOnly = True
        '
        'ColumnLeistung
        '
        Me.ColumnLeistung.HeaderText = "Leistung"
        Me.ColumnLeistung.Name = "ColumnLeistung"
        Me.ColumnLeistung.ReadOnly = True
        '
        'VLB_Zeitreihendarstellung_Energie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 400)
        Me.Controls.Add(Me.dgvAnlagengesamtuebersicht)
        Me.Name = "VLB_Zeitreihendarstellung_Energie"
        Me.Text = "VLB_Zeitreihendarstellung_Energie"
        CType(Me.dgvAnlagengesamtuebersicht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvAnlagengesamtuebersicht As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnNummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnAktiviert As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTyp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnEingaenge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnAusgaenge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInbetriebnahme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnLeistung As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
