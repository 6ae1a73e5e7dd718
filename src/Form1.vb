Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposing this container disposes every component that was added to it. Until something
    ''' creates it, the field is Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Assigning a new object to one of them
    ''' detaches the bound handlers from the old object and attaches them to the new one, so
    ''' handlers follow the field, not the first control placed in it.
    ''' </summary>
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    ''' <summary>
    ''' A ColorDialog reports the chosen colour through its Color property only after ShowDialog
    ''' returns DialogResult.OK. On Cancel the property keeps the value it had before the dialog
    ''' opened. A colour picked from the custom palette has no name, so its Color.Name is hex ARGB
    ''' text, which ColorFromText below turns back into a Color.
    ''' </summary>
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread through the message loop. Its Tick handler runs
    ''' between other UI messages and does not overlap itself unless the handler itself pumps
    ''' messages.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' A TextBox's Text never reads back as Nothing, because assigning Nothing stores an empty
    ''' string. Code that reads Text needs no null check, though it may still need to handle an
    ''' empty value.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' FileName holds the chosen path only once ShowDialog returns OK. If Multiselect is turned on,
    ''' FileNames holds every selected path and FileName holds only the first one.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' With OverwritePrompt at its default, the dialog asks before it returns the path of a file
    ''' that already exists. The dialog writes nothing itself; the file is created only by the code
    ''' that uses FileName afterwards.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept between Minimum and Maximum, and assigning a value
    ''' outside that range throws ArgumentOutOfRangeException. Converting it with CInt rounds halves
    ''' to the even neighbour, so 2.5 gives 2 and 3.5 gives 4.
    ''' </summary>
    Friend WithEvents Conf_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The prefixes Conf_, My_, Ur_, ALL_, Qth_, Rem_, Rig_, F1_, HQ1_ and HQ2_ each have
    ''' NumericUpDown1 to NumericUpDown4 declared in this class. Only NumericUpDown1 is declared for
    ''' the P2_, P3_, Obi1_ and Obi2_ prefixes.
    ''' </summary>
    Friend WithEvents Conf_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' SelectedPath is valid only after ShowDialog returns OK. Path.Combine(SelectedPath, name)
    ''' adds a directory separator only when the path does not already end in one, so it works both
    ''' for a plain folder and for a drive root.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Changing SelectedIndex raises SelectedIndexChanged. The Selecting event fires before the
    ''' switch and can cancel it. SelectedIndex is -1 only while the control has no pages.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' P2_CheckBox1 and P3_CheckBox1 share their prefixes with P2_NumericUpDown1 and
    ''' P3_NumericUpDown1, which are declared further down, so each prefix has one check box and one
    ''' up-down.
    ''' </summary>
    Friend WithEvents P2_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents P3_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ur_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Conf_TextBox5 down to Conf_TextBox1, then 10 down to 6, are declared in falling order. The
    ''' order of field declarations has no effect on layout or tab order, which come from the order
    ''' controls are added to Controls and from TabIndex. Conf_, My_, Ur_, ALL_, F1_, F2_, Qth_,
    ''' Rig_, Rem_, H1_ and H2_ each have TextBox1 through TextBox10.
    ''' </summary>
    Friend WithEvents Conf_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents My_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Ur_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox10 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the Image it showed before. Code that
    ''' replaces images repeatedly keeps each old bitmap's GDI memory until that bitmap is disposed
    ''' or collected.
    ''' </summary>
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no item is chosen. In the DropDown
    ''' style the typed Text can also differ from every entry in Items, so Text and SelectedItem can
    ''' disagree.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox118 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox112 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents ALL_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox10 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ALL_NumericUpDown2 is declared before ALL_NumericUpDown1. Only the names link a control to
    ''' its handlers and settings, so the declaration order has no effect.
    ''' </summary>
    Friend WithEvents ALL_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ALL_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents TextBox127 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox128 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' PictureBox1 has a matching PictureBox1_NewSize field further down. PictureBoxes such as 2,
    ''' 3, 7, 8, 9, 18, 19, 40 to 43, 46 and 61 to 66 have no NewSize field.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents F1_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents F1_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents F1_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents F1_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents F1_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents F1_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents F1_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents F1_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents F1_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents F1_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents F2_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents F2_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents F2_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents F2_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents F2_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents F2_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents F2_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents F2_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents F2_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents F2_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents TextBox162 As System.Windows.Forms.TextBox
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    ''' <summary>
    ''' The Rem_ text boxes are split up in this class: Rem_TextBox2 to 6 and 8 to 10 sit together,
    ''' while Rem_TextBox7 and Rem_TextBox1 are declared elsewhere. Search for all ten when changing
    ''' the set.
    ''' </summary>
    Friend WithEvents Rem_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Qth_CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Obi1_ and Obi2_ each have one NumericUpDown1 and one CheckBox1, and each pair is declared in
    ''' two separate places.
    ''' </summary>
    Friend WithEvents Obi2_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Obi1_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Obi1_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox41 As System.Windows.Forms.PictureBox
    Friend WithEvents Obi2_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox123 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox122 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox116 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox103 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents TextBox113 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents TextBox115 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Conf_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Ur_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Ur_CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox45 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' FileSystemWatcher raises its events on a thread-pool thread unless SynchronizingObject is
    ''' set. Handlers that touch controls depend on that property pointing at the form.
    ''' </summary>
    Friend WithEvents FileSystemWatcher1 As Global.System.IO.FileSystemWatcher
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' One ToolTip serves many controls. SetToolTip stores the text for each control separately,
    ''' and passing an empty string or Nothing removes a control's tip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents TextBox166 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox48 As System.Windows.Forms.CheckBox
    Friend WithEvents Qth_CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupBox38 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox171 As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents TextBox170 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ContextMenuStrip appears on right-click only for the controls whose ContextMenuStrip
    ''' property points at it. The same strip can be assigned to several controls, and SourceControl
    ''' tells which one opened it.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GroupBox40 As System.Windows.Forms.GroupBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents TextBox175 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox176 As System.Windows.Forms.TextBox
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button56 As System.Windows.Forms.Button
    ''' <summary>
    ''' Unless the designer sets them, a NumericUpDown starts with Minimum 0, Maximum 100, Increment
    ''' 1 and DecimalPlaces 0. Saved values outside that range must be clamped before they are
    ''' assigned, or the assignment throws.
    ''' </summary>
    Friend WithEvents Rem_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Rem_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Qth_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Qth_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents GroupBox44 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each numbered text box is a separate field. Code that reaches one by name through
    ''' Controls(name) searches only the direct children of that parent. Controls.Find(name, True)
    ''' also searches nested containers such as group boxes and tab pages.
    ''' </summary>
    Friend WithEvents Qth_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Qth_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Qth_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Qth_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Qth_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Qth_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Qth_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Qth_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Qth_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Qth_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox43 As System.Windows.Forms.GroupBox
    Friend WithEvents Rig_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Rig_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Rig_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Rig_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Rig_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Rig_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Rig_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Rig_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Rig_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Rig_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox42 As System.Windows.Forms.GroupBox
    Friend WithEvents Rem_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Rem_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Rem_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Rem_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Rem_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Rem_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Rem_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Rem_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox45 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    Friend WithEvents Rem_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox210 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox211 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox212 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox213 As System.Windows.Forms.TextBox
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox214 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Windows Forms timers start disabled, with an Interval of 100 ms unless it is set. Timer1 to
    ''' Timer6 all tick on the one UI thread. A Tick handler that blocks, for example on a
    ''' synchronous SendMessage to a window that does not answer, delays every other timer and the
    ''' whole form.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TextBox215 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents TextBox216 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox48 As System.Windows.Forms.GroupBox
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox222 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox66 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox65 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox64 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox63 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox62 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox266 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox265 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox264 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox263 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox262 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox261 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Assigning a Value below Minimum or above Maximum throws ArgumentOutOfRangeException. With
    ''' the defaults of 0 and 100, a step count has to be scaled into that range, for example 37 of
    ''' 74 items gives 50.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents TextBox125 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox130 As System.Windows.Forms.TextBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    ''' <summary>
    ''' From here on the control types have no namespace. None of System.IO, System.Net,
    ''' System.Net.Sockets or System.Runtime.InteropServices declares TabPage, CheckBox or Button,
    ''' so these names resolve through imports outside this file's Imports list.
    ''' </summary>
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Ur_CheckBox2 As CheckBox
    Friend WithEvents Ur_NumericUpDown3 As NumericUpDown
    Friend WithEvents Ur_NumericUpDown4 As NumericUpDown
    Friend WithEvents Button34 As Button
    Friend WithEvents Conf_CheckBox2 As CheckBox
    Friend WithEvents Conf_NumericUpDown3 As NumericUpDown
    Friend WithEvents Conf_NumericUpDown4 As NumericUpDown
    Friend WithEvents Button52 As Button
    Friend WithEvents ALL_CheckBox2 As CheckBox
    Friend WithEvents ALL_NumericUpDown3 As NumericUpDown
    Friend WithEvents ALL_NumericUpDown4 As NumericUpDown
    Friend WithEvents Button65 As Button
    Friend WithEvents Button70 As Button
    Friend WithEvents Qth_CheckBox2 As CheckBox
    Friend WithEvents Qth_NumericUpDown3 As NumericUpDown
    Friend WithEvents Qth_NumericUpDown4 As NumericUpDown
    Friend WithEvents Button71 As Button
    Friend WithEvents Rem_CheckBox2 As CheckBox
    Friend WithEvents Rem_NumericUpDown3 As NumericUpDown
    Friend WithEvents Rem_NumericUpDown4 As NumericUpDown
    Friend WithEvents PictureBox21 As PictureBox
    Friend WithEvents PictureBox20 As PictureBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox161 As TextBox
    Friend WithEvents TextBox160 As TextBox
    Friend WithEvents Rem_TextBox1 As TextBox
    Friend WithEvents GroupBox21 As GroupBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents Button14 As Button
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Timer4 As Timer
    Friend WithEvents Label4 As Label
    Friend WithEvents P2_NumericUpDown1 As NumericUpDown
    Friend WithEvents P3_NumericUpDown1 As NumericUpDown
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents Button4 As Button
    ''' <summary>
    ''' With AutoCheck on, radio buttons exclude each other only within the same parent container.
    ''' RadioButton1 to RadioButton3 and RadioButton4 to RadioButton7 form independent groups only
    ''' if their parents differ.
    ''' </summary>
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents PictureBox36 As PictureBox
    Friend WithEvents PictureBox33 As PictureBox
    Friend WithEvents Label77 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents TextBox111 As TextBox
    Friend WithEvents TextBox109 As TextBox
    Friend WithEvents Timer5 As Timer
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents GroupBox29 As GroupBox
    Friend WithEvents Button21 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents GroupBox30 As GroupBox
    Friend WithEvents F1_CheckBox2 As CheckBox
    Friend WithEvents F1_NumericUpDown3 As NumericUpDown
    Friend WithEvents F1_NumericUpDown4 As NumericUpDown
    Friend WithEvents Button67 As Button
    Friend WithEvents Button29 As Button
    Friend WithEvents Button30 As Button
    Friend WithEvents Free_TextBox1 As TextBox
    Friend WithEvents F1_CheckBox1 As CheckBox
    Friend WithEvents F1_NumericUpDown2 As NumericUpDown
    Friend WithEvents F1_NumericUpDown1 As NumericUpDown
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents TabControl3 As TabControl
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents TextBox46 As TextBox
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents TabPage11 As TabPage
    Friend WithEvents TextBox48 As TextBox
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TextBox42 As TextBox
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents TextBox44 As TextBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox25 As CheckBox
    ''' <summary>
    ''' SelectedIndex is -1 when nothing is selected, and reading SelectedItem then gives Nothing.
    ''' Items.Add returns the new item's index. When Sorted is on, that index can differ from
    ''' Items.Count - 1.
    ''' </summary>
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button53 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents NumericUpDown11 As NumericUpDown
    Friend WithEvents Qsl_CheckBox1 As CheckBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents GL_CheckBox1 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Jcc_CheckBox1 As CheckBox
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents TextBox33 As TextBox
    Friend WithEvents My_Button2 As Button
    Friend WithEvents My_Button3 As Button
    Friend WithEvents MyT_TextBox1 As TextBox
    Friend WithEvents My_Button1 As Button
    Friend WithEvents My_CheckBox2 As CheckBox
    Friend WithEvents My_CheckBox3 As CheckBox
    Friend WithEvents My_NumericUpDown3 As NumericUpDown
    Friend WithEvents My_NumericUpDown4 As NumericUpDown
    Friend WithEvents My_NumericUpDown2 As NumericUpDown
    Friend WithEvents My_NumericUpDown1 As NumericUpDown
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Button7 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents GroupBox25 As GroupBox
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents CheckBox62 As CheckBox
    Friend WithEvents CheckBox60 As CheckBox
    Friend WithEvents CheckBox61 As CheckBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents ComboBox9 As ComboBox
    Friend WithEvents Button13 As Button
    Friend WithEvents CheckBox31 As CheckBox
    Friend WithEvents TextBox169 As TextBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Timer6 As Timer
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button24 As Button
    Friend WithEvents TabPage20 As TabPage
    Friend WithEvents TabPage21 As TabPage
    Friend WithEvents TabPage32 As TabPage
    Friend WithEvents TabPage34 As TabPage
    Friend WithEvents TabPage35 As TabPage
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents TextBox45 As TextBox
    Friend WithEvents Button18 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents Button38 As Button
    Friend WithEvents Button35 As Button
    Friend WithEvents Button32 As Button
    Friend WithEvents Button31 As Button
    Friend WithEvents Button39 As Button
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents Button40 As Button
    Friend WithEvents Button41 As Button
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Button69 As Button
    Friend WithEvents Rig_CheckBox2 As CheckBox
    Friend WithEvents Rig_NumericUpDown3 As NumericUpDown
    Friend WithEvents Rig_NumericUpDown4 As NumericUpDown
    ''' <summary>
    ''' TextBoxRig1A to TextBoxRig7A are declared, while the plain TextBoxRig names stop at
    ''' TextBoxRig6. A change applied to each numbered pair must account for that unequal count.
    ''' </summary>
    Friend WithEvents TextBoxRig7A As TextBox
    Friend WithEvents TextBoxRig6A As TextBox
    Friend WithEvents TextBoxRig5A As TextBox
    Friend WithEvents TextBoxRig4A As TextBox
    ''' <summary>
    ''' TabControl4's pages are TabPage12 to 15, TabPage25 and TabPage27. TabPage numbers therefore
    ''' do not give a page's position; use TabPages.IndexOf to find it.
    ''' </summary>
    Friend WithEvents TabControl4 As TabControl
    Friend WithEvents TabPage12 As TabPage
    Friend WithEvents TextBoxRig1 As TextBox
    Friend WithEvents TabPage13 As TabPage
    Friend WithEvents TextBoxRig2 As TextBox
    Friend WithEvents TabPage14 As TabPage
    Friend WithEvents TextBoxRig3 As TextBox
    Friend WithEvents TabPage15 As TabPage
    Friend WithEvents TextBoxRig4 As TextBox
    Friend WithEvents TabPage25 As TabPage
    Friend WithEvents TextBoxRig5 As TextBox
    Friend WithEvents TabPage27 As TabPage
    Friend WithEvents TextBoxRig6 As TextBox
    Friend WithEvents TextBoxRig3A As TextBox
    Friend WithEvents TextBox114 As TextBox
    Friend WithEvents TextBoxRig2A As TextBox
    Friend WithEvents Button59 As Button
    Friend WithEvents Rig_CheckBox1 As CheckBox
    Friend WithEvents Rig_CheckBox3 As CheckBox
    Friend WithEvents TextBoxRig1A As TextBox
    Friend WithEvents Button57 As Button
    Friend WithEvents Rig_NumericUpDown2 As NumericUpDown
    Friend WithEvents Rig_NumericUpDown1 As NumericUpDown
    Friend WithEvents TabPage22 As TabPage
    Friend WithEvents Label10 As Label
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents Button12 As Button
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label48 As Label
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents CheckBox9 As CheckBox
    ''' <summary>
    ''' HQ1_ and HQ2_ each have TextBox1, CheckBox1 and 2, Button1 to 3 and NumericUpDown1 to 4. An
    ''' edit to one set must be matched in the other to keep them parallel.
    ''' </summary>
    Friend WithEvents HQ2_TextBox1 As TextBox
    Friend WithEvents HQ1_TextBox1 As TextBox
    Friend WithEvents HQ2_CheckBox1 As CheckBox
    Friend WithEvents HQ1_CheckBox1 As CheckBox
    Friend WithEvents HQ2_Button3 As Button
    Friend WithEvents HQ2_NumericUpDown3 As NumericUpDown
    Friend WithEvents HQ2_NumericUpDown4 As NumericUpDown
    Friend WithEvents HQ2_Button1 As Button
    Friend WithEvents HQ2_Button2 As Button
    Friend WithEvents HQ2_NumericUpDown1 As NumericUpDown
    Friend WithEvents HQ2_NumericUpDown2 As NumericUpDown
    Friend WithEvents HQ1_Button3 As Button
    Friend WithEvents HQ1_NumericUpDown3 As NumericUpDown
    Friend WithEvents HQ1_NumericUpDown4 As NumericUpDown
    Friend WithEvents HQ1_Button1 As Button
    Friend WithEvents HQ1_Button2 As Button
    Friend WithEvents HQ1_NumericUpDown1 As NumericUpDown
    Friend WithEvents HQ1_NumericUpDown2 As NumericUpDown
    Friend WithEvents HQ2_CheckBox2 As CheckBox
    Friend WithEvents HQ1_CheckBox2 As CheckBox
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents GroupBox23 As GroupBox
    ''' <summary>
    ''' H2_TextBox10 is declared between 5 and 6, and H1_TextBox10 likewise. Sorting the
    ''' declarations by name puts 10 right after 1, so check the names rather than the order.
    ''' </summary>
    Friend WithEvents H2_TextBox1 As TextBox
    Friend WithEvents H2_TextBox2 As TextBox
    Friend WithEvents H2_TextBox3 As TextBox
    Friend WithEvents H2_TextBox4 As TextBox
    Friend WithEvents H2_TextBox5 As TextBox
    Friend WithEvents H2_TextBox10 As TextBox
    Friend WithEvents H2_TextBox6 As TextBox
    Friend WithEvents H2_TextBox7 As TextBox
    Friend WithEvents H2_TextBox8 As TextBox
    Friend WithEvents H2_TextBox9 As TextBox
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents H1_TextBox1 As TextBox
    Friend WithEvents H1_TextBox2 As TextBox
    Friend WithEvents H1_TextBox3 As TextBox
    Friend WithEvents H1_TextBox4 As TextBox
    Friend WithEvents H1_TextBox5 As TextBox
    Friend WithEvents H1_TextBox10 As TextBox
    Friend WithEvents H1_TextBox6 As TextBox
    Friend WithEvents H1_TextBox7 As TextBox
    Friend WithEvents H1_TextBox8 As TextBox
    Friend WithEvents H1_TextBox9 As TextBox
    Friend WithEvents Button44 As Button
    Friend WithEvents Button45 As Button
    Friend WithEvents TabControl6 As TabControl
    Friend WithEvents TabPage23 As TabPage
    Friend WithEvents TabPage24 As TabPage
    Friend WithEvents CheckBox10 As CheckBox
    ''' <summary>
    ''' For a check box with ThreeState on, Checked reads True both for Checked and for
    ''' Indeterminate. Only CheckState tells the two apart.
    ''' </summary>
    Friend WithEvents CheckBox4 As CheckBox

    ''' <summary>
    ''' String fields without an initializer start as Nothing. Reading a member such as Length on
    ''' one throws NullReferenceException until the field has been assigned.
    ''' </summary>
    Private EndVer As String
    Private EndVerQSLp As String



    ''' <summary>
    ''' A ReadOnly field can be assigned only in its declaration or in a constructor. None of these
    ''' has an initializer here, so each keeps its type's default (0 or Nothing) unless a
    ''' constructor sets it.
    ''' </summary>
    Private ReadOnly Pic2_W As Integer
    ''' <summary>
    ''' While Pic2_W or Pic2_H holds 0, integer division such as 10 \ Pic2_H throws
    ''' DivideByZeroException, and 10 / Pic2_H gives Double infinity instead of an error.
    ''' </summary>
    Private ReadOnly Pic2_H As Integer
    ''' <summary>
    ''' Click_PointS_N, mp_IdouK_N, list_Label_N and lbl_idouLabel_N form one set for each suffix 2,
    ''' 3, 40 and 42. A change to how one set is used must be repeated for the other three to keep
    ''' them alike.
    ''' </summary>
    Private Click_PointS_2 As Point
    ''' <summary>
    ''' Point is a value type. Copying it into another variable gives an independent copy, and
    ''' setting X on the copy leaves this field unchanged.
    ''' </summary>
    Private mp_IdouK_2 As Point
    ''' <summary>
    ''' A Label created at run time is shown only once it is added to a parent's Controls. Removing
    ''' it from Controls does not dispose it, so its handle stays alive until Dispose is called.
    ''' </summary>
    Private lbl_idouLabel_2 As Label

    ''' <summary>
    ''' Pic3W has no underscore, unlike Pic3_H and the width fields of the 2, 40 and 42 sets, so it
    ''' has to be referred to exactly as written.
    ''' </summary>
    Private ReadOnly Pic3W As Integer
    Private ReadOnly Pic3_H As Integer
    ''' <summary>
    ''' The starting value of a Point field is (0,0), which cannot be told apart from a real click
    ''' at a control's top-left pixel. Any check of whether a click was recorded has to rely on
    ''' something other than this value.
    ''' </summary>
    Private Click_PointS_3 As Point
    Private mp_IdouK_3 As Point
    Private lbl_idouLabel_3 As Label

    Private ReadOnly Pic40_W As Integer
    Private ReadOnly Pic40_H As Integer
    Private Click_PointS_40 As Point
    Private mp_IdouK_40 As Point
    Private lbl_idouLabel_40 As Label
    Private ReadOnly Pic42_W As Integer
    Private ReadOnly Pic42_H As Integer
    Private Click_PointS_42 As Point
    Private mp_IdouK_42 As Point
    Private lbl_idouLabel_42 As Label


    ''' <summary>
    ''' MyPath_QSL_exe is ReadOnly without an initializer. It stays Nothing unless a constructor of
    ''' this class assigns it, and no other method may assign it.
    ''' </summary>
    Private ReadOnly MyPath_QSL_exe As String
    ''' <summary>
    ''' Path.Combine throws ArgumentNullException if any of its arguments is Nothing. These path
    ''' fields need a value before they are combined with a file name.
    ''' </summary>
    Private MyPath_BMP As String
    Private MyPath_ini As String
    Private MyPath_QSLp_ini As String
    Private MyPath_JARL As String

    ''' <summary>
    ''' FileNameA, FileNameB and FileNameC start as Nothing. String.IsNullOrEmpty tests both for
    ''' Nothing and for an empty string at once.
    ''' </summary>
    Private FileNameA As String
    Private FileNameB As String
    Private FileNameC As String


    ''' <summary>
    ''' QSLpSaveAD and QSLpLoadAD are separate fields, so a path chosen for saving does not change
    ''' the one used for loading.
    ''' </summary>
    Private QSLpSaveAD As String
    Private QSLpLoadAD As String

    Private QSLpFileName As String

    ''' <summary>
    ''' LogText is ReadOnly and has no initializer. Like MyPath_QSL_exe, it can only be set in a
    ''' constructor of this class.
    ''' </summary>
    Private ReadOnly LogText As String

    Private TimYMDHMS As String
    ''' <summary>
    ''' A Graphics object is bound to the surface it was created from. It must not be used after
    ''' that surface is disposed or replaced, and it holds a GDI resource until it is disposed
    ''' itself.
    ''' </summary>
    Private g As Graphics

    Private HamlogQSL As Integer

    ''' <summary>
    ''' A TCP port must lie between 0 and 65535. An Integer can hold values outside that range, and
    ''' TcpClient rejects them with ArgumentOutOfRangeException, so a value taken from a text box
    ''' needs a range check.
    ''' </summary>
    Private SmtpPortNo As Integer
    ''' <summary>
    ''' Integer.Parse throws on Nothing or non-numeric text. Integer.TryParse returns False and
    ''' leaves 0 in its output, so TryParse("abc", n) gives n = 0.
    ''' </summary>
    Private SmtpPortNo_3 As String
    Private SmtpPortNo_4 As String

    Private Pop3PortNo As Integer
    Private Pop3PortNo_1 As String
    Private Pop3PortNo_2 As String
    Private Pop3PortNo_3 As String
    Private Pop3PortNo_4 As String

    Private E_QSLp_Name As String
    Private F_QSLp_Name As String
    Private Url_QSLp As String
    ''' <summary>
    ''' These four FTP fields are Friend and not ReadOnly, so any code in the assembly can replace
    ''' them at run time. Their initializers run during construction, before the rest of the
    ''' constructor body.
    ''' </summary>
    Friend FtpUserName As String = "YOUR_FTP_USER"
    Friend FtpPassword As String = "YOUR_FTP_PASSWORD"
    Friend FtpUrl As String = "ftp://www.qslp.example"
    ''' <summary>
    ''' FtpDir starts and ends with "/", so a file name appended directly after it, as in FtpDir
    ''' &amp; "a.txt", gives "/QSLp/a.txt" with no doubled or missing separator.
    ''' </summary>
    Friend FtpDir As String = "/QSLp/"

    ''' <summary>
    ''' FtpFileName, UploadFileDir and UploadFileName are ReadOnly with no initializer. They remain
    ''' Nothing unless a constructor sets them.
    ''' </summary>
    Private ReadOnly FtpFileName As String
    Private ReadOnly UploadFileDir As String
    Private ReadOnly UploadFileName As String

    ''' <summary>
    ''' NetworkCredential keeps the user name and password it was built with. Changing FtpUserName
    ''' or FtpPassword afterwards does not update this object, so a new credential has to be created
    ''' after such a change.
    ''' </summary>
    Private ftpCredential As NetworkCredential

    '変数宣言、HOTHTTPデータ取得WM_COPYDATA部分
    Private Const WM_COPYDATA As Integer = 74
    ''' <summary>
    ''' WM_COPYDATA (74, &amp;H4A) carries a block of data to another window. The THW_ flag values
    ''' each occupy one bit from &amp;H10000 upward, above every command number declared below. A
    ''' value can therefore combine a command with flags by Or. For example, THW_Get_CALL Or
    ''' THW_FOCUS = 100 + &amp;H20000 = &amp;H20064.
    ''' </summary>
    Private Const THW_ENTER As Integer = &H10000
    ''' <summary>
    ''' Each name ending in n is the 24-bit complement of its flag, and And-ing with it clears that
    ''' bit. For example, &amp;H30064 And &amp;HFEFFFF = &amp;H20064. Because the masks are only 24
    ''' bits wide, And-ing also zeroes bits 24 to 31.
    ''' </summary>
    Private Const THW_ENTERn As Integer = &HFEFFFF
    ''' <summary>
    ''' THW_FOCUS is bit 17. (x And THW_FOCUS) &lt;&gt; 0 tests whether it is set, for example
    ''' &amp;H20064 And &amp;H20000 gives &amp;H20000, which is non-zero.
    ''' </summary>
    Private Const THW_FOCUS As Integer = &H20000
    ''' <summary>
    ''' &amp;HFFFFFF minus &amp;H20000 gives &amp;HFDFFFF, which clears only THW_FOCUS.
    ''' </summary>
    Private Const THW_FOCUSn As Integer = &HFDFFFF
    ''' <summary>
    ''' THW_SAVEBOX_ON and THW_SAVEBOX_OFF are two separate bits, so both can be set at once.
    ''' Clearing both with THW_SAVEBOXn and then Or-ing one of them leaves exactly one state.
    ''' </summary>
    Private Const THW_SAVEBOX_ON As Integer = &H40000
    ''' <summary>
    ''' THW_SAVEBOX_OFF is bit 19. To switch an ON value to OFF, clear both bits and then set OFF:
    ''' (&amp;H40064 And THW_SAVEBOXn) Or THW_SAVEBOX_OFF gives &amp;H64 Or &amp;H80000 =
    ''' &amp;H80064.
    ''' </summary>
    Private Const THW_SAVEBOX_OFF As Integer = &H80000
    ''' <summary>
    ''' &amp;HFFFFFF minus &amp;H40000 and &amp;H80000 gives &amp;HF3FFFF, so this single mask
    ''' clears both save-box bits together.
    ''' </summary>
    Private Const THW_SAVEBOXn As Integer = &HF3FFFF
    ''' <summary>
    ''' THW_APPLIHWND is bit 20, the highest flag declared. Bits 21 to 23 are covered by
    ''' THW_COMMANDn, but no flag here uses them.
    ''' </summary>
    Private Const THW_APPLIHWND As Integer = &H100000
    ''' <summary>
    ''' &amp;HFFFFFF minus &amp;H100000 gives &amp;HEFFFFF, which clears only THW_APPLIHWND.
    ''' </summary>
    Private Const THW_APPLIHWNDn As Integer = &HEFFFFF
    ''' <summary>
    ''' THW_OFF is zero, so Or-ing it changes nothing; it stands for a value with no flag bits.
    ''' </summary>
    Private Const THW_OFF As Integer = 0
    ''' <summary>
    ''' THW_COMMANDn covers exactly bits 16 to 23, where all the flags above live. x And
    ''' THW_COMMANDn keeps only the flags, and x And Not THW_COMMANDn keeps only the command number.
    ''' For example, &amp;H30064 And &amp;HFF0000 = &amp;H30000, leaving 100 in the low part.
    ''' </summary>
    Private Const THW_COMMANDn As Integer = &HFF0000

    ''' <summary>
    ''' Command numbers run from 0 to 24. Each has a request code at the same number plus 100, such
    ''' as THW_CALL 0 and THW_Get_CALL 100. All of them stay below &amp;H10000, so they never
    ''' overlap the flag bits.
    ''' </summary>
    Private Const THW_CALL As Integer = 0
    Private Const THW_PORTABLE As Integer = 1
    ''' <summary>
    ''' Command numbers are plain values, not bits, so Or-ing two of them yields a different
    ''' command. For example, THW_DATE Or THW_HIS = 2 Or 4 = 6, which is THW_FREQ.
    ''' </summary>
    Private Const THW_DATE As Integer = 2
    Private Const THW_TIME As Integer = 3
    Private Const THW_HIS As Integer = 4
    Private Const THW_MY As Integer = 5
    Private Const THW_FREQ As Integer = 6
    Private Const THW_MODE As Integer = 7
    Private Const THW_CODE As Integer = 8
    Private Const THW_GL As Integer = 9
    Private Const THW_QSL As Integer = 10
    Private Const THW_NAME As Integer = 11
    Private Const THW_QTH As Integer = 12
    Private Const THW_REMARKS1 As Integer = 13
    Private Const THW_REMARKS2 As Integer = 14
    Private Const THW_ALL As Integer = 15
    Private Const THW_CLEAR As Integer = 16
    Private Const THW_DUP As Integer = 17
    Private Const THW_SAVE As Integer = 18
    Private Const THW_SPOINT As Integer = 19
    Private Const THW_TEISEI As Integer = 20
    Private Const THW_TEISEIDATAUP As Integer = 21
    ''' <summary>
    ''' THW_PTTONOFF, THW_PTTON and THW_PTTOFF are three separate commands. Since 22 Or 23 gives 23,
    ''' combining them by Or just produces THW_PTTON.
    ''' </summary>
    Private Const THW_PTTONOFF As Integer = 22
    Private Const THW_PTTON As Integer = 23
    Private Const THW_PTTOFF As Integer = 24

    ''' <summary>
    ''' Request codes are the command number plus 100, with one exception. 116 is THW_Get_DX, while
    ''' command 16 is THW_CLEAR, so adding 100 to a command does not always name the matching
    ''' request. Some names here drop the underscore (THW_GetDUP, THW_GetSAVE and those after them);
    ''' use them exactly as written.
    ''' </summary>
    Private Const THW_Get_CALL As Integer = 100
    Private Const THW_Get_PORTABLE As Integer = 101
    Private Const THW_Get_DATE As Integer = 102
    Private Const THW_Get_TIME As Integer = 103
    Private Const THW_Get_HIS As Integer = 104
    Private Const THW_Get_MY As Integer = 105
    Private Const THW_Get_FREQ As Integer = 106
    Private Const THW_Get_MODE As Integer = 107
    Private Const THW_Get_CODE As Integer = 108
    Private Const THW_Get_GL As Integer = 109
    Private Const THW_Get_QSL As Integer = 110
    Private Const THW_Get_NAME As Integer = 111
    Private Const THW_Get_QTH As Integer = 112
    Private Const THW_Get_REMARKS1 As Integer = 113
    Private Const THW_Get_REMARKS2 As Integer = 114
    Private Const THW_Get_ALL As Integer = 115
    Private Const THW_Get_DX As Integer = 116
    Private Const THW_GetDUP As Integer = 117
    ''' <summary>
    ''' A request code combines with flags the same way a command does. THW_GetSAVE Or THW_ENTER
    ''' gives 118 + &amp;H10000 = &amp;H10076, and And Not THW_COMMANDn recovers &amp;H76, which is
    ''' 118.
    ''' </summary>
    Private Const THW_GetSAVE As Integer = 118
    Private Const THW_GetSPOINT As Integer = 119
    Private Const THW_GetTEISEI As Integer = 120
    Private Const THW_GetTEISEIDATAUP As Integer = 121
    Private Const THW_GetPTTONOFF As Integer = 122
    Private Const THW_GetPTTON As Integer = 123
    ''' <summary>
    ''' THW_GetPTTOFF is 124, or &amp;H7C, the highest request code declared. Every request code
    ''' fits in the low byte and stays far below the flag bits.
    ''' </summary>
    Private Const THW_GetPTTOFF As Integer = 124


    'メニュー描画の宣言

    ''' <summary>
    ''' Each Size starts as 0 by 0 until it is assigned. A Bitmap cannot be created at that size,
    ''' and scaling by a zero width or height divides by zero.
    ''' </summary>
    Private PictureBox1_NewSize As Size
    ''' <summary>
    ''' Because these are fields, PictureBox48_NewSize.Width = 10 changes the field in place. The
    ''' same assignment to a control's Size property does not compile, because the property returns
    ''' a copy, so the whole Size has to be assigned.
    ''' </summary>
    Private PictureBox48_NewSize As Size
    Private PictureBox49_NewSize As Size
    Private PictureBox50_NewSize As Size
    Private PictureBox52_NewSize As Size
    Private PictureBox4_NewSize As Size
    Private PictureBox5_NewSize As Size
    Private PictureBox6_NewSize As Size
    Private PictureBox10_NewSize As Size
    Private PictureBox11_NewSize As Size
    Private PictureBox12_NewSize As Size
    Private PictureBox13_NewSize As Size
    Private PictureBox14_NewSize As Size
    Private PictureBox15_NewSize As Size
    Private PictureBox16_NewSize As Size
    Private PictureBox17_NewSize As Size
    Private PictureBox20_NewSize As Size
    Private PictureBox21_NewSize As Size
    Private PictureBox22_NewSize As Size
    Private PictureBox23_NewSize As Size
    Private PictureBox24_NewSize As Size
    Private PictureBox25_NewSize As Size
    Private PictureBox51_NewSize As Size
    Private PictureBox26_NewSize As Size
    Private PictureBox27_NewSize As Size
    Private PictureBox53_NewSize As Size
    Private PictureBox28_NewSize As Size
    Private PictureBox29_NewSize As Size
    Private PictureBox30_NewSize As Size
    Private PictureBox31_NewSize As Size
    Private PictureBox34_NewSize As Size
    Private PictureBox35_NewSize As Size
    Private PictureBox33_NewSize As Size
    Private PictureBox36_NewSize As Size
    Private PictureBox37_NewSize As Size
    Private PictureBox38_NewSize As Size
    Private PictureBox47_NewSize As Size

    ''' <summary>
    ''' FindWindowA is the ANSI entry point, so both strings are converted to the system code page
    ''' first. A title with characters outside that code page will not match. Passing Nothing for
    ''' either argument matches any class or any title. The call returns 0 when no window matches,
    ''' and the handle comes back as a 32-bit Integer.
    ''' </summary>
    Public Declare Function FindWindow32 Lib "user32.dll" Alias "FindWindowA" (ByVal cName As String, ByVal wName As String) As Integer
    ''' <summary>
    ''' SendMessage is synchronous: it returns only after the target window has handled the message.
    ''' A target that stops responding therefore also holds up the UI thread that sent it. ByRef
    ''' places the structure's address in lParam, as WM_COPYDATA expects. The system copies the
    ''' block into the receiving process, and the receiver may read that copy only while handling
    ''' the message. The sender's data must stay valid until the call returns.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal wnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As COPYDATASTRUCT) As Integer
    ''' <summary>
    ''' SetForegroundWindow returns 0 when Windows refuses the switch, which it may do while this
    ''' process is not in the foreground. In that case the other window can be left behind, with
    ''' only its taskbar button flashing.
    ''' </summary>
    Public Declare Function SetForegroundWindow Lib "user32.dll" (ByVal wnd As Integer) As Integer

    ''' <summary>
    ''' Reads a colour box: a known colour name, or the hex ARGB text that Color.Name gives a
    ''' colour without a name. An unknown name gives a transparent colour, as Color.FromName does.
    ''' </summary>
    Private Function ColorFromText(text As String) As Color
        ' Color.FromName looks the text up among the known colour names first. A name such as
        ' "Red" is known, so the AndAlso on the next line skips parsing and the named colour is
        ' returned.
        Dim c As Color = Color.FromName(text)
        ' argb receives a value only when TryParse succeeds. When parsing fails it holds 0, and
        ' the condition keeps that 0 from being used.
        Dim argb As Integer
        ' HexNumber accepts up to eight hex digits with no "0x" prefix, and values at or above
        ' &H80000000 become negative. For example, "ff336699" gives -13408615, which is alpha FF,
        ' red 33, green 66, blue 99. A short text such as "ff" gives 255, which is alpha 0, so the
        ' result is a transparent blue.
        If Not c.IsKnownColor AndAlso Integer.TryParse(text, System.Globalization.NumberStyles.HexNumber, System.Globalization.CultureInfo.InvariantCulture, argb) Then c = Color.FromArgb(argb)
        Return c
    End Function
End Class
