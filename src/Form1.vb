' Designer-generated partial declaration of a Windows Forms form that holds its control fields:
' buttons, panels, a combo box, progress bars, paired radio buttons, check-box grid columns,
' picture boxes, text boxes and an open-file dialog. The controls are declared Friend WithEvents,
' so handlers with Handles clauses in other parts of the partial class attach automatically
' whenever a control is assigned to its field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so one value is seen by every Form1 instance and can be reached as Form1.AT without
    ''' a form reference.
    ''' </summary>
    Public Shared AT As Comandi_AT

    ' Constants...
    Const HANDLE_WIDTH As Integer = 6

    ' Keep track of the handle we are dragging.

    ''' <summary>
    ''' The lane panel's bottom edge and centre x as of the last paint, where the zone's rays
    ''' start. They hold Nothing until the first paint.
    ''' </summary>
    Dim iVisualBottom, iVisualCenterX

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because the field is WithEvents, assigning a different Button detaches its Handles handlers
    ''' from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ButtonLeggiCorsia As System.Windows.Forms.Button
    Friend WithEvents ButtonSetupCorsia As System.Windows.Forms.Button
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxComPort As System.Windows.Forms.ComboBox
    Friend WithEvents PanelPWP As System.Windows.Forms.Panel
    Friend WithEvents LabelPWP_msg As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPWP_stop As System.Windows.Forms.Button
    Friend WithEvents ProgressBarPWP_total As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBarPWP_current As System.Windows.Forms.ProgressBar
    Friend WithEvents DataGridViewCheckBoxColumn135 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn141 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn142 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn143 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn144 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn158 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn164 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn165 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn166 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn167 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CheckBoxTorretta As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxUnlock As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxAt As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox207 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox206 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so it must be converted before use as an integer.
    ''' </summary>
    Friend WithEvents NumericUpDownNodoTorretta As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelnodoTorretta As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons are mutually exclusive only within the same parent container, so each NO/NC
    ''' pair needs its own parent to be set independently.
    ''' </summary>
    Friend WithEvents RL3NC As System.Windows.Forms.RadioButton
    Friend WithEvents RL3NO As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RL2NC As System.Windows.Forms.RadioButton
    Friend WithEvents RL2NO As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RL1NC As System.Windows.Forms.RadioButton
    Friend WithEvents RL1NO As System.Windows.Forms.RadioButton
    Friend WithEvents PanelFirmwareUpdate As System.Windows.Forms.Panel
    Friend WithEvents ButtonCheckUpdate As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonCaricaFW As System.Windows.Forms.Button
    Friend WithEvents TextBoxNomeFW As System.Windows.Forms.TextBox
    ''' <summary>
    ''' OpenFileDialog.FileName is meaningful only when ShowDialog returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog

End Class
