Imports System.Xml.Serialization
Imports Devart.Data.MySql
Imports System.Data.SQLite
Imports System.Management

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Hauptform
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every WithEvents field re-binds its Handles clauses when assigned. Storing a new control
    ''' here moves those handlers to the new instance, and storing Nothing detaches them. Replacing
    ''' a field does not add the new control to the form's Controls collection or remove the old
    ''' one.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Value must stay within Minimum..Maximum. Setting it outside that range throws
    ''' ArgumentOutOfRangeException instead of clamping.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabWillkommen As System.Windows.Forms.TabPage
    Friend WithEvents TabLastgangimport As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting Text from code raises TextChanged just as typing does, so any handler on this box
    ''' also runs while code fills the box.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TabWirtschaftsdaten As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' MaxLength limits only what the user types or pastes. Text assigned from code can be longer
    ''' than that limit.
    ''' </summary>
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndexChanged fires when the index changes from code as well as when the user picks
    ''' an entry. SelectionChangeCommitted fires only for the user's choice, so it is the event to
    ''' use when programmatic changes must be ignored.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is selected. Setting it to a value of Items.Count or more
    ''' throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1009 As System.Windows.Forms.Label
    Friend WithEvents Label1006 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Once DataSource is set on a ComboBox, its Items collection cannot be changed directly, and
    ''' Items.Add throws ArgumentException. Entries must then be changed through the bound source.
    ''' </summary>
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Columns and SubItems are visible only while View is Details. SubItems(0) is the item's own
    ''' Text, so the first added subitem lands in the second column. Adding many items one at a time
    ''' repaints after each one unless the adds are wrapped in BeginUpdate and EndUpdate.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Width of -1 sizes the column to its widest item. A Width of -2 sizes it to its header
    ''' text, and on the last column it fills the remaining width of the ListView.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' CheckedChanged fires for assignments from code too. With ThreeState on, CheckState can be
    ''' Indeterminate while Checked still reads True, so code that must tell the three states apart
    ''' has to read CheckState.
    ''' </summary>
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each Series draws in the ChartArea named by its ChartArea property. Points.AddXY appends, so
    ''' reloading data without Points.Clear keeps the earlier points and draws the old and new
    ''' values together.
    ''' </summary>
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TabBHKWAuswahl As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Despite its name this is a RadioButton. With AutoCheck on, checking it unchecks the other
    ''' RadioButtons in the same parent container.
    ''' </summary>
    Friend WithEvents ToggleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button105 As System.Windows.Forms.Button
    ''' <summary>
    ''' A ListViewItem can belong to only one ListView. Adding an item that still sits in ListView3
    ''' to this list throws ArgumentException unless the item is removed from ListView3 or cloned
    ''' first.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each ToolTip component keeps its own text per control. A control can carry separate tips in
    ''' ToolTip1, ToolTip2 and ToolTip3, and setting text on one leaves the others unchanged.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Assigning a new Image does not dispose the previous one. An image loaded with Image.FromFile
    ''' keeps its file locked until that Image is disposed.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Controls that use ImageIndex refer to images by position. Inserting or removing an image
    ''' shifts every later index, unless the controls use ImageKey.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The form's MainMenuStrip property decides which strip receives Alt-key activation and MDI
    ''' menu merging. A MenuStrip in the Controls collection is still displayed even when it is not
    ''' MainMenuStrip.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' When a RadioButton with AutoCheck becomes checked, the sibling it unchecks raises
    ''' CheckedChanged as well. A handler shared by several radio buttons therefore runs twice per
    ''' switch, once for the unchecked button and once for the checked one.
    ''' </summary>
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' RadioButtons group by their direct parent. Radio buttons placed in different GroupBoxes or
    ''' Panels do not uncheck one another, even when they appear side by side on the same tab.
    ''' </summary>
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents HilfeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Value must stay between MinDate and MaxDate. Assigning a date outside that range throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' With UseMnemonic on, which is the default, an ampersand in a label's Text marks an access
    ''' key and is not shown. A literal ampersand must be written as two.
    ''' </summary>
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' With AutoScroll on, the panel shows scroll bars once its children reach past its bounds.
    ''' Children keep their own Location values, and the scroll offset is applied on top of them.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchliessenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' With SizeMode Normal, an image larger than the box is drawn from the top-left corner and
    ''' clipped. Zoom scales it to fit while keeping its aspect ratio.
    ''' </summary>
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The declared type must match the instance assigned to this field. A plain ListView cannot be
    ''' stored here.
    ''' </summary>
    Friend WithEvents ListView10 As WindowsApplication1.CheckSuppressingListView
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This field has the same custom list type as ListView10. Whatever that type adds, the
    ''' standard ListView members such as Items, Columns and View stay available through it.
    ''' </summary>
    Friend WithEvents ListView9 As WindowsApplication1.CheckSuppressingListView
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents Button42 As System.Windows.Forms.Button
    ''' <summary>
    ''' When CheckBoxes is on, ItemCheck fires before the change and reports the new state in
    ''' NewValue, and ItemChecked fires after it. Both fire when Checked is set from code, and both
    ''' fire when an item that is already checked is added.
    ''' </summary>
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Button48 As System.Windows.Forms.Button
    ''' <summary>
    ''' Hiding a panel hides every control inside it. Visible on those children then reads False
    ''' even though their own setting is kept and returns when the panel is shown again.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' VB names are case-insensitive, so this Listview8 and a field spelled ListView8 would be the
    ''' same identifier. A new field with that name cannot be declared next to this one.
    ''' </summary>
    Friend WithEvents Listview8 As WindowsApplication1.CheckSuppressingListView
    ''' <summary>
    ''' Each child sits in a cell chosen through Controls.Add(control, column, row) or through
    ''' SetRow and SetColumn. When every cell is taken and GrowStyle is FixedSize, adding another
    ''' control throws ArgumentException. The other GrowStyle values add rows or columns instead.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BerichtsspracheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripMenuItem has no built-in radio grouping. Checking one item leaves its siblings as
    ''' they are, so any one-of-several choice must be enforced in code.
    ''' </summary>
    Friend WithEvents DeutschToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' With CheckOnClick on, each click flips Checked. Clicking an item that is already checked
    ''' unchecks it, so this item and DeutschToolStripMenuItem can end up both unchecked unless a
    ''' handler sets one of them again.
    ''' </summary>
    Friend WithEvents EnglischToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlausibilityCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents Button74 As System.Windows.Forms.Button
    Friend WithEvents Button75 As System.Windows.Forms.Button
    Friend WithEvents GroupBox38 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A check box cell's change counts as committed only when the cell is left. CellValueChanged
    ''' for such a column therefore waits until then unless CommitEdit is called from
    ''' CurrentCellDirtyStateChanged. While AllowUserToAddRows is on, Rows.Count includes the empty
    ''' new row, so loops over Rows have to skip the row whose IsNewRow is True.
    ''' </summary>
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Button76 As System.Windows.Forms.Button
    Friend WithEvents Button78 As System.Windows.Forms.Button
    Friend WithEvents Button77 As System.Windows.Forms.Button
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A column object can belong to only one DataGridView. Adding it to another grid's Columns
    ''' throws InvalidOperationException. Once the user reorders columns, Index keeps the position
    ''' in the collection while DisplayIndex gives the position on screen.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box cell holds Nothing, or DBNull when bound, until it is given a value, so reading
    ''' it as Boolean fails on rows that were never set. With ThreeState on, the stored value is a
    ''' CheckState and not a Boolean.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' When TrueValue and FalseValue are set, the cell stores those objects in place of True and
    ''' False. Any code that compares the cell's value must use the same objects.
    ''' </summary>
    Friend WithEvents CheckColumn8 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CheckColumn9 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' MaxInputLength limits only what is typed into the editing control. Values assigned from code
    ''' or through data binding are not cut to that length.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Finanzen"
#Region "Variabeln"
    ''' <summary>
    ''' This field starts as Nothing until assigned.
    ''' </summary>
    Private _appState As ItemCacheState
    ''' <summary>
    ''' A Boolean field starts as False until set.
    ''' </summary>
    Private _closeRequested As Boolean
#End Region
#End Region

End Class
