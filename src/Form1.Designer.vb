Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.BtnDisconnetti = New System.Windows.Forms.Button()
        Me.BtnConnetti = New System.Windows.Forms.Button()
        Me.PanelConnectionStatus = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelReadErrors = New System.Windows.Forms.Label()
        Me.PingBox = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.OverheadBox = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelPing = New System.Windows.Forms.Label()
        Me.LabelConnected = New System.Windows.Forms.Label()
        Me.LabelConnStatus = New System.Windows.Forms.Label()
        Me.PanelConf = New System.Windows.Forms.Panel()
        Me.PanelRadar = New System.Windows.Forms.Panel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.PanelRadarAvanzate = New System.Windows.Forms.Panel()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.NumericUpDownYelRear = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownRedRear = New System.Windows.Forms.NumericUpDown()
        Me.LabelRadarNormalRearYel = New System.Windows.Forms.Label()
        Me.LabelRadarNormalRearRed = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.NumericUpDownYelFront = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownRedFront = New System.Windows.Forms.NumericUpDown()
        Me.LabelRadarNormalFrontYel = New System.Windows.Forms.Label()
        Me.LabelRadarNormalFrontRed = New System.Windows.Forms.Label()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadarGreenRT = New System.Windows.Forms.CheckBox()
        Me.RadarGreenY = New System.Windows.Forms.CheckBox()
        Me.RadarGreenYT = New System.Windows.Forms.CheckBox()
        Me.RadarYellowYT = New System.Windows.Forms.CheckBox()
        Me.RadarYellowRT = New System.Windows.Forms.CheckBox()
        Me.RadarRL2Y = New System.Windows.Forms.CheckBox()
        Me.RadarRL1YT = New System.Windows.Forms.CheckBox()
        Me.RadarRL1R = New System.Windows.Forms.CheckBox()
        Me.RadarRL1RT = New System.Windows.Forms.CheckBox()
        Me.RadarRL1Y = New System.Windows.Forms.CheckBox()
        Me.RadarRL2R = New System.Windows.Forms.CheckBox()
        Me.RadarRL2RT = New System.Windows.Forms.CheckBox()
        Me.RadarRL2YT = New System.Windows.Forms.CheckBox()
        Me.RadarRL3R = New System.Windows.Forms.CheckBox()
        Me.RadarRL3RT = New System.Windows.Forms.CheckBox()
        Me.RadarRL3Y = New System.Windows.Forms.CheckBox()
        Me.RadarRL3YT = New System.Windows.Forms.CheckBox()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.RadarRedR = New System.Windows.Forms.CheckBox()
        Me.RadarRedRT = New System.Windows.Forms.CheckBox()
        Me.RadarRedY = New System.Windows.Forms.CheckBox()
        Me.RadarRedYT = New System.Windows.Forms.CheckBox()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.RadarYellowR = New System.Windows.Forms.CheckBox()
        Me.RadarYellowY = New System.Windows.Forms.CheckBox()
        Me.RadarBuzR = New System.Windows.Forms.CheckBox()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.RadarBuzY = New System.Windows.Forms.CheckBox()
        Me.RadarBuzRT = New System.Windows.Forms.CheckBox()
        Me.RadarGreenR = New System.Windows.Forms.CheckBox()
        Me.RadarBuzYT = New System.Windows.Forms.CheckBox()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.DataGridViewAvanzateAct = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn135 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn141 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn142 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn143 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn144 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewAvanzateSwitch = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn158 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn164 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn165 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn166 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn167 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxPosRadar4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPosRadar3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPosRadarBack = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPosRadarFront = New System.Windows.Forms.ComboBox()
        Me.LabelPosRadar4 = New System.Windows.Forms.Label()
        Me.LabelPosRadar3 = New System.Windows.Forms.Label()
        Me.LabelPosRadarBack = New System.Windows.Forms.Label()
        Me.LabelPosRadarFront = New System.Windows.Forms.Label()
        Me.PanelRadarFixedTop = New System.Windows.Forms.Panel()
        Me.CheckBoxTorretta = New System.Windows.Forms.CheckBox()
        Me.ComboBoxSelRadar = New System.Windows.Forms.ComboBox()
        Me.LabelSelRadar = New System.Windows.Forms.Label()
        Me.CheckBoxAvanzateRadar = New System.Windows.Forms.CheckBox()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.ComboBoxSwitchCorsia = New System.Windows.Forms.ComboBox()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.CkbRadarRedSemaforo = New System.Windows.Forms.CheckBox()
        Me.CkbRadarRedBuzzer = New System.Windows.Forms.CheckBox()
        Me.CkbRadarRedRL3 = New System.Windows.Forms.CheckBox()
        Me.CkbRadarRedRL2 = New System.Windows.Forms.CheckBox()
        Me.CkbRadarRedRL1 = New System.Windows.Forms.CheckBox()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.CkbRadarSemaforo = New System.Windows.Forms.CheckBox()
        Me.CkbRadarBuzzer = New System.Windows.Forms.CheckBox()
        Me.CkbRadarRL3 = New System.Windows.Forms.CheckBox()
        Me.CkbRadarRL2 = New System.Windows.Forms.CheckBox()
        Me.CkbRadarRL1 = New System.Windows.Forms.CheckBox()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonRadarInverse = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRadarNormal = New System.Windows.Forms.RadioButton()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.LabelRadarAvvisoDistanze = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.TextBox207 = New System.Windows.Forms.TextBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.TextBox206 = New System.Windows.Forms.TextBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.TrackBarWarning = New System.Windows.Forms.TrackBar()
        Me.TrackBarAlarm = New System.Windows.Forms.TrackBar()
        Me.GroupBoxInitRadar = New System.Windows.Forms.GroupBox()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.GroupBoxAttivaRadar = New System.Windows.Forms.GroupBox()
        Me.LabelAttivaRadar = New System.Windows.Forms.Label()
        Me.ComboBoxAttivaRadar = New System.Windows.Forms.ComboBox()
        Me.GroupboxRadarError = New System.Windows.Forms.GroupBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.LabelRadarAdvanced = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn123 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn124 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn125 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn126 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn127 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn128 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn129 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn130 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn131 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn132 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn133 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn134 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.ButtonWriteRadar = New System.Windows.Forms.Button()
        Me.ButtonReadRadar = New System.Windows.Forms.Button()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RL3NC = New System.Windows.Forms.RadioButton()
        Me.RL3NO = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RL2NC = New System.Windows.Forms.RadioButton()
        Me.RL2NO = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RL1NC = New System.Windows.Forms.RadioButton()
        Me.RL1NO = New System.Windows.Forms.RadioButton()
        Me.LabelNumeroRadar = New System.Windows.Forms.Label()
        Me.PanelEnableRadarEdit = New System.Windows.Forms.Panel()
        Me.RadioButtonEditYellow = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEditRed = New System.Windows.Forms.RadioButton()
        Me.CheckBoxEditRadar = New System.Windows.Forms.CheckBox()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownNodoTorretta = New System.Windows.Forms.NumericUpDown()
        Me.LabelnodoTorretta = New System.Windows.Forms.Label()
        Me.CheckBoxDisableBackRadar = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDisableFrontRadar = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownNodoBack = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownNodoFront = New System.Windows.Forms.NumericUpDown()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.LabelDebugCoords = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.ButtonScriviCorsia = New System.Windows.Forms.Button()
        Me.ButtonLeggiCorsia = New System.Windows.Forms.Button()
        Me.ButtonSetupCorsia = New System.Windows.Forms.Button()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelFirmwareUpdate = New System.Windows.Forms.Panel()
        Me.ButtonCheckUpdate = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonCaricaFW = New System.Windows.Forms.Button()
        Me.TextBoxNomeFW = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.RL3 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.RL1 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.RL2 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.IP4 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.IP3 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.IP2 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.IP1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabControlIO = New System.Windows.Forms.TabControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAt = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxUnlock = New System.Windows.Forms.PictureBox()
        Me.ComboBoxComPort = New System.Windows.Forms.ComboBox()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelPWP = New System.Windows.Forms.Panel()
        Me.LabelPWP_msg = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonPWP_stop = New System.Windows.Forms.Button()
        Me.ProgressBarPWP_total = New System.Windows.Forms.ProgressBar()
        Me.ProgressBarPWP_current = New System.Windows.Forms.ProgressBar()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.PanelConnectionStatus.SuspendLayout()
        Me.PanelConf.SuspendLayout()
        Me.PanelRadar.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.PanelRadarAvanzate.SuspendLayout()
        Me.Panel34.SuspendLayout()
        CType(Me.NumericUpDownYelRear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRedRear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        CType(Me.NumericUpDownYelFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRedFront, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox34.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        CType(Me.DataGridViewAvanzateAct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewAvanzateSwitch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox37.SuspendLayout()
        Me.PanelRadarFixedTop.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.Panel39.SuspendLayout()
        CType(Me.TrackBarWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarAlarm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxInitRadar.SuspendLayout()
        Me.GroupBoxAttivaRadar.SuspendLayout()
        Me.GroupboxRadarError.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel40.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelEnableRadarEdit.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        CType(Me.NumericUpDownNodoTorretta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownNodoBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownNodoFront, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel33.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.PanelFirmwareUpdate.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxUnlock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPWP.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnDisconnetti
        '
        Me.BtnDisconnetti.Enabled = False
        Me.BtnDisconnetti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDisconnetti.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnDisconnetti.Location = New System.Drawing.Point(98, 3)
        Me.BtnDisconnetti.Name = "BtnDisconnetti"
        Me.BtnDisconnetti.Size = New System.Drawing.Size(94, 26)
        Me.BtnDisconnetti.TabIndex = 119
        Me.BtnDisconnetti.Text = "Disconnect"
        Me.BtnDisconnetti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnDisconnetti.UseVisualStyleBackColor = True
        '
        'BtnConnetti
        '
        Me.BtnConnetti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnConnetti.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnConnetti.Location = New System.Drawing.Point(3, 3)
        Me.BtnConnetti.Name = "BtnConnetti"
        Me.BtnConnetti.Size = New System.Drawing.Size(82, 26)
        Me.BtnConnetti.TabIndex = 118
        Me.BtnConnetti.Text = "Connect"
        Me.BtnConnetti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnConnetti.UseVisualStyleBackColor = True
        '
        'PanelConnectionStatus
        '
        Me.PanelConnectionStatus.Controls.Add(Me.Label5)
        Me.PanelConnectionStatus.Controls.Add(Me.LabelReadErrors)
        Me.PanelConnectionStatus.Controls.Add(Me.PingBox)
        Me.PanelConnectionStatus.Controls.Add(Me.Label6)
        Me.PanelConnectionStatus.Controls.Add(Me.Label4)
        Me.PanelConnectionStatus.Controls.Add(Me.OverheadBox)
        Me.PanelConnectionStatus.Controls.Add(Me.Label3)
        Me.PanelConnectionStatus.Controls.Add(Me.LabelPing)
        Me.PanelConnectionStatus.Controls.Add(Me.LabelConnected)
        Me.PanelConnectionStatus.Controls.Add(Me.LabelConnStatus)
        Me.PanelConnectionStatus.Location = New System.Drawing.Point(3, 35)
        Me.PanelConnectionStatus.Name = "PanelConnectionStatus"
        Me.PanelConnectionStatus.Size = New System.Drawing.Size(200, 87)
        Me.PanelConnectionStatus.TabIndex = 125
        Me.PanelConnectionStatus.Tag = "DONTLOAD"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(125, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "ms"
        '
        'LabelReadErrors
        '
        Me.LabelReadErrors.AutoSize = True
        Me.LabelReadErrors.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelReadErrors.Location = New System.Drawing.Point(103, 68)
        Me.LabelReadErrors.Name = "LabelReadErrors"
        Me.LabelReadErrors.Size = New System.Drawing.Size(13, 13)
        Me.LabelReadErrors.TabIndex = 124
        Me.LabelReadErrors.Text = "0"
        '
        'PingBox
        '
        Me.PingBox.AutoSize = True
        Me.PingBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PingBox.Location = New System.Drawing.Point(103, 48)
        Me.PingBox.Name = "PingBox"
        Me.PingBox.Size = New System.Drawing.Size(13, 13)
        Me.PingBox.TabIndex = 124
        Me.PingBox.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(3, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 123
        Me.Label6.Text = "Errori di lettura:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(3, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 123
        Me.Label4.Text = "Errore max:"
        '
        'OverheadBox
        '
        Me.OverheadBox.AutoSize = True
        Me.OverheadBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.OverheadBox.Location = New System.Drawing.Point(103, 28)
        Me.OverheadBox.Name = "OverheadBox"
        Me.OverheadBox.Size = New System.Drawing.Size(13, 13)
        Me.OverheadBox.TabIndex = 122
        Me.OverheadBox.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(125, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "ms"
        '
        'LabelPing
        '
        Me.LabelPing.AutoSize = True
        Me.LabelPing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelPing.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPing.Location = New System.Drawing.Point(3, 28)
        Me.LabelPing.Name = "LabelPing"
        Me.LabelPing.Size = New System.Drawing.Size(89, 13)
        Me.LabelPing.TabIndex = 120
        Me.LabelPing.Text = "Tempo lettura:"
        '
        'LabelConnected
        '
        Me.LabelConnected.AutoSize = True
        Me.LabelConnected.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelConnected.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelConnected.Location = New System.Drawing.Point(103, 9)
        Me.LabelConnected.Name = "LabelConnected"
        Me.LabelConnected.Size = New System.Drawing.Size(68, 13)
        Me.LabelConnected.TabIndex = 1
        Me.LabelConnected.Text = "Disconnesso"
        '
        'LabelConnStatus
        '
        Me.LabelConnStatus.AutoSize = True
        Me.LabelConnStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelConnStatus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelConnStatus.Location = New System.Drawing.Point(3, 9)
        Me.LabelConnStatus.Name = "LabelConnStatus"
        Me.LabelConnStatus.Size = New System.Drawing.Size(47, 13)
        Me.LabelConnStatus.TabIndex = 0
        Me.LabelConnStatus.Text = "Status:"
        '
        'PanelConf
        '
        Me.PanelConf.Controls.Add(Me.PanelRadar)
        Me.PanelConf.Controls.Add(Me.TabControlIO)
        Me.PanelConf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelConf.Enabled = False
        Me.PanelConf.Location = New System.Drawing.Point(0, 64)
        Me.PanelConf.Name = "PanelConf"
        Me.PanelConf.Size = New System.Drawing.Size(800, 583)
        Me.PanelConf.TabIndex = 127
        '
        'PanelRadar
        '
        Me.PanelRadar.Controls.Add(Me.TabControl2)
        Me.PanelRadar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRadar.Location = New System.Drawing.Point(0, 0)
        Me.PanelRadar.Name = "PanelRadar"
        Me.PanelRadar.Size = New System.Drawing.Size(800, 583)
        Me.PanelRadar.TabIndex = 45
        Me.PanelRadar.Tag = "DONTLOAD"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(800, 583)
        Me.TabControl2.TabIndex = 24
        Me.TabControl2.Tag = "DONTLOAD"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Panel36)
        Me.TabPage10.Controls.Add(Me.Panel40)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(792, 557)
        Me.TabPage10.TabIndex = 4
        Me.TabPage10.Tag = "TAG727"
        Me.TabPage10.Text = "Impostazione radar"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel36.AutoScroll = True
        Me.Panel36.Controls.Add(Me.PanelRadarAvanzate)
        Me.Panel36.Controls.Add(Me.PanelRadarFixedTop)
        Me.Panel36.Controls.Add(Me.GroupBox36)
        Me.Panel36.Controls.Add(Me.GroupBox38)
        Me.Panel36.Controls.Add(Me.GroupBox40)
        Me.Panel36.Controls.Add(Me.GroupBoxInitRadar)
        Me.Panel36.Controls.Add(Me.DataGridView1)
        Me.Panel36.Location = New System.Drawing.Point(-7, 3)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(800, 505)
        Me.Panel36.TabIndex = 17
        Me.Panel36.Tag = "DONTLOAD"
        '
        'PanelRadarAvanzate
        '
        Me.PanelRadarAvanzate.Controls.Add(Me.Label201)
        Me.PanelRadarAvanzate.Controls.Add(Me.Label198)
        Me.PanelRadarAvanzate.Controls.Add(Me.Panel34)
        Me.PanelRadarAvanzate.Controls.Add(Me.Panel25)
        Me.PanelRadarAvanzate.Controls.Add(Me.Label221)
        Me.PanelRadarAvanzate.Controls.Add(Me.Button4)
        Me.PanelRadarAvanzate.Controls.Add(Me.GroupBox34)
        Me.PanelRadarAvanzate.Controls.Add(Me.Label220)
        Me.PanelRadarAvanzate.Controls.Add(Me.Label208)
        Me.PanelRadarAvanzate.Controls.Add(Me.DataGridViewAvanzateAct)
        Me.PanelRadarAvanzate.Controls.Add(Me.DataGridViewAvanzateSwitch)
        Me.PanelRadarAvanzate.Controls.Add(Me.GroupBox37)
        Me.PanelRadarAvanzate.Location = New System.Drawing.Point(1, 33)
        Me.PanelRadarAvanzate.Margin = New System.Windows.Forms.Padding(55, 3, 3, 3)
        Me.PanelRadarAvanzate.Name = "PanelRadarAvanzate"
        Me.PanelRadarAvanzate.Size = New System.Drawing.Size(470, 1185)
        Me.PanelRadarAvanzate.TabIndex = 4
        Me.PanelRadarAvanzate.Tag = "DONTLOAD"
        Me.PanelRadarAvanzate.Visible = False
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(36, 945)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(72, 13)
        Me.Label201.TabIndex = 30
        Me.Label201.Tag = "TAG688"
        Me.Label201.Text = "Distanze retro"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(35, 801)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(72, 13)
        Me.Label198.TabIndex = 28
        Me.Label198.Tag = "TAG687"
        Me.Label198.Text = "Distanze front"
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.NumericUpDownYelRear)
        Me.Panel34.Controls.Add(Me.NumericUpDownRedRear)
        Me.Panel34.Controls.Add(Me.LabelRadarNormalRearYel)
        Me.Panel34.Controls.Add(Me.LabelRadarNormalRearRed)
        Me.Panel34.Location = New System.Drawing.Point(37, 967)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(200, 100)
        Me.Panel34.TabIndex = 27
        Me.Panel34.Tag = "DONTLOAD"
        '
        'NumericUpDownYelRear
        '
        Me.NumericUpDownYelRear.DecimalPlaces = 1
        Me.NumericUpDownYelRear.Location = New System.Drawing.Point(75, 57)
        Me.NumericUpDownYelRear.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDownYelRear.Name = "NumericUpDownYelRear"
        Me.NumericUpDownYelRear.Size = New System.Drawing.Size(95, 20)
        Me.NumericUpDownYelRear.TabIndex = 4
        Me.NumericUpDownYelRear.Tag = "DONTLOAD"
        '
        'NumericUpDownRedRear
        '
        Me.NumericUpDownRedRear.DecimalPlaces = 1
        Me.NumericUpDownRedRear.Location = New System.Drawing.Point(75, 30)
        Me.NumericUpDownRedRear.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDownRedRear.Name = "NumericUpDownRedRear"
        Me.NumericUpDownRedRear.Size = New System.Drawing.Size(95, 20)
        Me.NumericUpDownRedRear.TabIndex = 3
        Me.NumericUpDownRedRear.Tag = "DONTLOAD"
        '
        'LabelRadarNormalRearYel
        '
        Me.LabelRadarNormalRearYel.AutoSize = True
        Me.LabelRadarNormalRearYel.Location = New System.Drawing.Point(22, 60)
        Me.LabelRadarNormalRearYel.Name = "LabelRadarNormalRearYel"
        Me.LabelRadarNormalRearYel.Size = New System.Drawing.Size(33, 13)
        Me.LabelRadarNormalRearYel.TabIndex = 2
        Me.LabelRadarNormalRearYel.Tag = "TAG659"
        Me.LabelRadarNormalRearYel.Text = "Giallo"
        '
        'LabelRadarNormalRearRed
        '
        Me.LabelRadarNormalRearRed.AutoSize = True
        Me.LabelRadarNormalRearRed.Location = New System.Drawing.Point(22, 34)
        Me.LabelRadarNormalRearRed.Name = "LabelRadarNormalRearRed"
        Me.LabelRadarNormalRearRed.Size = New System.Drawing.Size(37, 13)
        Me.LabelRadarNormalRearRed.TabIndex = 1
        Me.LabelRadarNormalRearRed.Tag = "TAG658"
        Me.LabelRadarNormalRearRed.Text = "Rosso"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.NumericUpDownYelFront)
        Me.Panel25.Controls.Add(Me.NumericUpDownRedFront)
        Me.Panel25.Controls.Add(Me.LabelRadarNormalFrontYel)
        Me.Panel25.Controls.Add(Me.LabelRadarNormalFrontRed)
        Me.Panel25.Location = New System.Drawing.Point(37, 823)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(200, 100)
        Me.Panel25.TabIndex = 26
        Me.Panel25.Tag = "DONTLOAD"
        '
        'NumericUpDownYelFront
        '
        Me.NumericUpDownYelFront.DecimalPlaces = 1
        Me.NumericUpDownYelFront.Location = New System.Drawing.Point(76, 54)
        Me.NumericUpDownYelFront.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDownYelFront.Name = "NumericUpDownYelFront"
        Me.NumericUpDownYelFront.Size = New System.Drawing.Size(93, 20)
        Me.NumericUpDownYelFront.TabIndex = 3
        Me.NumericUpDownYelFront.Tag = "DONTLOAD"
        '
        'NumericUpDownRedFront
        '
        Me.NumericUpDownRedFront.DecimalPlaces = 1
        Me.NumericUpDownRedFront.Location = New System.Drawing.Point(76, 28)
        Me.NumericUpDownRedFront.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDownRedFront.Name = "NumericUpDownRedFront"
        Me.NumericUpDownRedFront.Size = New System.Drawing.Size(93, 20)
        Me.NumericUpDownRedFront.TabIndex = 2
        Me.NumericUpDownRedFront.Tag = "DONTLOAD"
        '
        'LabelRadarNormalFrontYel
        '
        Me.LabelRadarNormalFrontYel.AutoSize = True
        Me.LabelRadarNormalFrontYel.Location = New System.Drawing.Point(21, 57)
        Me.LabelRadarNormalFrontYel.Name = "LabelRadarNormalFrontYel"
        Me.LabelRadarNormalFrontYel.Size = New System.Drawing.Size(33, 13)
        Me.LabelRadarNormalFrontYel.TabIndex = 1
        Me.LabelRadarNormalFrontYel.Tag = "TAG659"
        Me.LabelRadarNormalFrontYel.Text = "Giallo"
        '
        'LabelRadarNormalFrontRed
        '
        Me.LabelRadarNormalFrontRed.AutoSize = True
        Me.LabelRadarNormalFrontRed.Location = New System.Drawing.Point(21, 30)
        Me.LabelRadarNormalFrontRed.Name = "LabelRadarNormalFrontRed"
        Me.LabelRadarNormalFrontRed.Size = New System.Drawing.Size(37, 13)
        Me.LabelRadarNormalFrontRed.TabIndex = 0
        Me.LabelRadarNormalFrontRed.Tag = "TAG658"
        Me.LabelRadarNormalFrontRed.Text = "Rosso"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(33, 367)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(84, 13)
        Me.Label221.TabIndex = 25
        Me.Label221.Tag = "TAG726"
        Me.Label221.Text = "Attivazione Relè"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(334, 402)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(110, 23)
        Me.Button4.TabIndex = 24
        Me.Button4.Tag = "TAG656"
        Me.Button4.Text = "Disattiva tutti"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.TableLayoutPanel17)
        Me.GroupBox34.Location = New System.Drawing.Point(28, 425)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(417, 191)
        Me.GroupBox34.TabIndex = 23
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Tag = "DONTLOAD"
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 6
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.Controls.Add(Me.RadarGreenRT, 2, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarGreenY, 3, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarGreenYT, 4, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarYellowYT, 4, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarYellowRT, 2, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL2Y, 3, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL1YT, 4, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL1R, 1, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL1RT, 2, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL1Y, 3, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL2R, 1, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL2RT, 2, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL2YT, 4, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL3R, 1, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL3RT, 2, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL3Y, 3, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRL3YT, 4, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.Label209, 4, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label210, 3, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label211, 2, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label212, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label213, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.Label214, 0, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.Label215, 0, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRedR, 1, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRedRT, 2, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRedY, 3, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarRedYT, 4, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.Label216, 0, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.Label217, 0, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.Label218, 0, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarYellowR, 1, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarYellowY, 3, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarBuzR, 1, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.Label219, 0, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarBuzY, 3, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarBuzRT, 2, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarGreenR, 1, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.RadarBuzYT, 4, 4)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel17.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 8
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(411, 161)
        Me.TableLayoutPanel17.TabIndex = 0
        Me.TableLayoutPanel17.Tag = "DONTLOAD"
        '
        'RadarGreenRT
        '
        Me.RadarGreenRT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarGreenRT.AutoSize = True
        Me.RadarGreenRT.Location = New System.Drawing.Point(178, 136)
        Me.RadarGreenRT.Name = "RadarGreenRT"
        Me.RadarGreenRT.Size = New System.Drawing.Size(15, 22)
        Me.RadarGreenRT.TabIndex = 57
        Me.RadarGreenRT.Tag = "DONTLOAD"
        Me.RadarGreenRT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadarGreenRT.UseVisualStyleBackColor = True
        '
        'RadarGreenY
        '
        Me.RadarGreenY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarGreenY.AutoSize = True
        Me.RadarGreenY.Location = New System.Drawing.Point(253, 136)
        Me.RadarGreenY.Name = "RadarGreenY"
        Me.RadarGreenY.Size = New System.Drawing.Size(15, 22)
        Me.RadarGreenY.TabIndex = 58
        Me.RadarGreenY.Tag = "DONTLOAD"
        Me.RadarGreenY.UseVisualStyleBackColor = True
        '
        'RadarGreenYT
        '
        Me.RadarGreenYT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarGreenYT.AutoSize = True
        Me.RadarGreenYT.Location = New System.Drawing.Point(326, 136)
        Me.RadarGreenYT.Name = "RadarGreenYT"
        Me.RadarGreenYT.Size = New System.Drawing.Size(15, 22)
        Me.RadarGreenYT.TabIndex = 50
        Me.RadarGreenYT.Tag = "DONTLOAD"
        Me.RadarGreenYT.UseVisualStyleBackColor = True
        '
        'RadarYellowYT
        '
        Me.RadarYellowYT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarYellowYT.AutoSize = True
        Me.RadarYellowYT.Location = New System.Drawing.Point(326, 116)
        Me.RadarYellowYT.Name = "RadarYellowYT"
        Me.RadarYellowYT.Size = New System.Drawing.Size(15, 14)
        Me.RadarYellowYT.TabIndex = 50
        Me.RadarYellowYT.Tag = "DONTLOAD"
        Me.RadarYellowYT.UseVisualStyleBackColor = True
        '
        'RadarYellowRT
        '
        Me.RadarYellowRT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarYellowRT.AutoSize = True
        Me.RadarYellowRT.Location = New System.Drawing.Point(178, 116)
        Me.RadarYellowRT.Name = "RadarYellowRT"
        Me.RadarYellowRT.Size = New System.Drawing.Size(15, 14)
        Me.RadarYellowRT.TabIndex = 56
        Me.RadarYellowRT.Tag = "DONTLOAD"
        Me.RadarYellowRT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadarYellowRT.UseVisualStyleBackColor = True
        '
        'RadarRL2Y
        '
        Me.RadarRL2Y.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL2Y.AutoSize = True
        Me.RadarRL2Y.Location = New System.Drawing.Point(253, 36)
        Me.RadarRL2Y.Name = "RadarRL2Y"
        Me.RadarRL2Y.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL2Y.TabIndex = 24
        Me.RadarRL2Y.Tag = "DONTLOAD"
        Me.RadarRL2Y.UseVisualStyleBackColor = True
        '
        'RadarRL1YT
        '
        Me.RadarRL1YT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL1YT.AutoSize = True
        Me.RadarRL1YT.Location = New System.Drawing.Point(326, 16)
        Me.RadarRL1YT.Name = "RadarRL1YT"
        Me.RadarRL1YT.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL1YT.TabIndex = 3
        Me.RadarRL1YT.Tag = "DONTLOAD"
        Me.RadarRL1YT.UseVisualStyleBackColor = True
        '
        'RadarRL1R
        '
        Me.RadarRL1R.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL1R.AutoSize = True
        Me.RadarRL1R.Location = New System.Drawing.Point(101, 16)
        Me.RadarRL1R.Name = "RadarRL1R"
        Me.RadarRL1R.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL1R.TabIndex = 0
        Me.RadarRL1R.Tag = "DONTLOAD"
        Me.RadarRL1R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadarRL1R.UseVisualStyleBackColor = True
        '
        'RadarRL1RT
        '
        Me.RadarRL1RT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL1RT.AutoSize = True
        Me.RadarRL1RT.Location = New System.Drawing.Point(178, 16)
        Me.RadarRL1RT.Name = "RadarRL1RT"
        Me.RadarRL1RT.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL1RT.TabIndex = 1
        Me.RadarRL1RT.Tag = "DONTLOAD"
        Me.RadarRL1RT.UseVisualStyleBackColor = True
        '
        'RadarRL1Y
        '
        Me.RadarRL1Y.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL1Y.AutoSize = True
        Me.RadarRL1Y.Location = New System.Drawing.Point(253, 16)
        Me.RadarRL1Y.Name = "RadarRL1Y"
        Me.RadarRL1Y.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL1Y.TabIndex = 2
        Me.RadarRL1Y.Tag = "DONTLOAD"
        Me.RadarRL1Y.UseVisualStyleBackColor = True
        '
        'RadarRL2R
        '
        Me.RadarRL2R.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL2R.AutoSize = True
        Me.RadarRL2R.Location = New System.Drawing.Point(101, 36)
        Me.RadarRL2R.Name = "RadarRL2R"
        Me.RadarRL2R.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL2R.TabIndex = 5
        Me.RadarRL2R.Tag = "DONTLOAD"
        Me.RadarRL2R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadarRL2R.UseVisualStyleBackColor = True
        '
        'RadarRL2RT
        '
        Me.RadarRL2RT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL2RT.AutoSize = True
        Me.RadarRL2RT.Location = New System.Drawing.Point(178, 36)
        Me.RadarRL2RT.Name = "RadarRL2RT"
        Me.RadarRL2RT.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL2RT.TabIndex = 6
        Me.RadarRL2RT.Tag = "DONTLOAD"
        Me.RadarRL2RT.UseVisualStyleBackColor = True
        '
        'RadarRL2YT
        '
        Me.RadarRL2YT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL2YT.AutoSize = True
        Me.RadarRL2YT.Location = New System.Drawing.Point(326, 36)
        Me.RadarRL2YT.Name = "RadarRL2YT"
        Me.RadarRL2YT.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL2YT.TabIndex = 25
        Me.RadarRL2YT.Tag = "DONTLOAD"
        Me.RadarRL2YT.UseVisualStyleBackColor = True
        '
        'RadarRL3R
        '
        Me.RadarRL3R.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL3R.AutoSize = True
        Me.RadarRL3R.Location = New System.Drawing.Point(101, 56)
        Me.RadarRL3R.Name = "RadarRL3R"
        Me.RadarRL3R.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL3R.TabIndex = 27
        Me.RadarRL3R.Tag = "DONTLOAD"
        Me.RadarRL3R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadarRL3R.UseVisualStyleBackColor = True
        '
        'RadarRL3RT
        '
        Me.RadarRL3RT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL3RT.AutoSize = True
        Me.RadarRL3RT.Location = New System.Drawing.Point(178, 56)
        Me.RadarRL3RT.Name = "RadarRL3RT"
        Me.RadarRL3RT.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL3RT.TabIndex = 28
        Me.RadarRL3RT.Tag = "DONTLOAD"
        Me.RadarRL3RT.UseVisualStyleBackColor = True
        '
        'RadarRL3Y
        '
        Me.RadarRL3Y.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL3Y.AutoSize = True
        Me.RadarRL3Y.Location = New System.Drawing.Point(253, 56)
        Me.RadarRL3Y.Name = "RadarRL3Y"
        Me.RadarRL3Y.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL3Y.TabIndex = 29
        Me.RadarRL3Y.Tag = "DONTLOAD"
        Me.RadarRL3Y.UseVisualStyleBackColor = True
        '
        'RadarRL3YT
        '
        Me.RadarRL3YT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRL3YT.AutoSize = True
        Me.RadarRL3YT.Location = New System.Drawing.Point(326, 56)
        Me.RadarRL3YT.Name = "RadarRL3YT"
        Me.RadarRL3YT.Size = New System.Drawing.Size(15, 14)
        Me.RadarRL3YT.TabIndex = 30
        Me.RadarRL3YT.Tag = "DONTLOAD"
        Me.RadarRL3YT.UseVisualStyleBackColor = True
        '
        'Label209
        '
        Me.Label209.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(300, 0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(67, 13)
        Me.Label209.TabIndex = 33
        Me.Label209.Tag = "TAG662"
        Me.Label209.Text = "R. ant. rosso"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label210
        '
        Me.Label210.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(228, 0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(66, 13)
        Me.Label210.TabIndex = 34
        Me.Label210.Tag = "TAG663"
        Me.Label210.Text = "R. ant. giallo"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label211
        '
        Me.Label211.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(150, 0)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(72, 13)
        Me.Label211.TabIndex = 35
        Me.Label211.Tag = "TAG661"
        Me.Label211.Text = "R. post. rosso"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label212
        '
        Me.Label212.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(73, 0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(71, 13)
        Me.Label212.TabIndex = 36
        Me.Label212.Tag = "TAG660"
        Me.Label212.Text = "R. post. giallo"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label213
        '
        Me.Label213.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(3, 13)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(64, 20)
        Me.Label213.TabIndex = 37
        Me.Label213.Tag = "TAG640"
        Me.Label213.Text = "Relè 1"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label214
        '
        Me.Label214.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(3, 33)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(64, 20)
        Me.Label214.TabIndex = 38
        Me.Label214.Tag = "TAG641"
        Me.Label214.Text = "Relè 2"
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label215
        '
        Me.Label215.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(3, 53)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(64, 20)
        Me.Label215.TabIndex = 39
        Me.Label215.Tag = "TAG642"
        Me.Label215.Text = "Relè 3"
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadarRedR
        '
        Me.RadarRedR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRedR.AutoSize = True
        Me.RadarRedR.Location = New System.Drawing.Point(101, 96)
        Me.RadarRedR.Name = "RadarRedR"
        Me.RadarRedR.Size = New System.Drawing.Size(15, 14)
        Me.RadarRedR.TabIndex = 46
        Me.RadarRedR.Tag = "DONTLOAD"
        Me.RadarRedR.UseVisualStyleBackColor = True
        '
        'RadarRedRT
        '
        Me.RadarRedRT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRedRT.AutoSize = True
        Me.RadarRedRT.Location = New System.Drawing.Point(178, 96)
        Me.RadarRedRT.Name = "RadarRedRT"
        Me.RadarRedRT.Size = New System.Drawing.Size(15, 14)
        Me.RadarRedRT.TabIndex = 47
        Me.RadarRedRT.Tag = "DONTLOAD"
        Me.RadarRedRT.UseVisualStyleBackColor = True
        '
        'RadarRedY
        '
        Me.RadarRedY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRedY.AutoSize = True
        Me.RadarRedY.Location = New System.Drawing.Point(253, 96)
        Me.RadarRedY.Name = "RadarRedY"
        Me.RadarRedY.Size = New System.Drawing.Size(15, 14)
        Me.RadarRedY.TabIndex = 48
        Me.RadarRedY.Tag = "DONTLOAD"
        Me.RadarRedY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadarRedY.UseVisualStyleBackColor = True
        '
        'RadarRedYT
        '
        Me.RadarRedYT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarRedYT.AutoSize = True
        Me.RadarRedYT.Location = New System.Drawing.Point(326, 96)
        Me.RadarRedYT.Name = "RadarRedYT"
        Me.RadarRedYT.Size = New System.Drawing.Size(15, 14)
        Me.RadarRedYT.TabIndex = 49
        Me.RadarRedYT.Tag = "DONTLOAD"
        Me.RadarRedYT.UseVisualStyleBackColor = True
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label216.Location = New System.Drawing.Point(3, 93)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(64, 20)
        Me.Label216.TabIndex = 51
        Me.Label216.Tag = "TAG652"
        Me.Label216.Text = "Red Light"
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label217.Location = New System.Drawing.Point(3, 113)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(64, 20)
        Me.Label217.TabIndex = 52
        Me.Label217.Tag = "TAG653"
        Me.Label217.Text = "Yellow Light"
        Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label218.Location = New System.Drawing.Point(3, 133)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(64, 28)
        Me.Label218.TabIndex = 53
        Me.Label218.Tag = "TAG654"
        Me.Label218.Text = "Green Light"
        Me.Label218.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadarYellowR
        '
        Me.RadarYellowR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarYellowR.AutoSize = True
        Me.RadarYellowR.Location = New System.Drawing.Point(101, 116)
        Me.RadarYellowR.Name = "RadarYellowR"
        Me.RadarYellowR.Size = New System.Drawing.Size(15, 14)
        Me.RadarYellowR.TabIndex = 55
        Me.RadarYellowR.Tag = "DONTLOAD"
        Me.RadarYellowR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadarYellowR.UseVisualStyleBackColor = True
        '
        'RadarYellowY
        '
        Me.RadarYellowY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarYellowY.AutoSize = True
        Me.RadarYellowY.Location = New System.Drawing.Point(253, 116)
        Me.RadarYellowY.Name = "RadarYellowY"
        Me.RadarYellowY.Size = New System.Drawing.Size(15, 14)
        Me.RadarYellowY.TabIndex = 57
        Me.RadarYellowY.Tag = "DONTLOAD"
        Me.RadarYellowY.UseVisualStyleBackColor = True
        '
        'RadarBuzR
        '
        Me.RadarBuzR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarBuzR.AutoSize = True
        Me.RadarBuzR.Location = New System.Drawing.Point(101, 76)
        Me.RadarBuzR.Name = "RadarBuzR"
        Me.RadarBuzR.Size = New System.Drawing.Size(15, 14)
        Me.RadarBuzR.TabIndex = 43
        Me.RadarBuzR.Tag = "DONTLOAD"
        Me.RadarBuzR.UseVisualStyleBackColor = True
        '
        'Label219
        '
        Me.Label219.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(3, 73)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(64, 20)
        Me.Label219.TabIndex = 40
        Me.Label219.Tag = "TAG643"
        Me.Label219.Text = "Buzzer"
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadarBuzY
        '
        Me.RadarBuzY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarBuzY.AutoSize = True
        Me.RadarBuzY.Location = New System.Drawing.Point(253, 76)
        Me.RadarBuzY.Name = "RadarBuzY"
        Me.RadarBuzY.Size = New System.Drawing.Size(15, 14)
        Me.RadarBuzY.TabIndex = 41
        Me.RadarBuzY.Tag = "DONTLOAD"
        Me.RadarBuzY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadarBuzY.UseVisualStyleBackColor = True
        '
        'RadarBuzRT
        '
        Me.RadarBuzRT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarBuzRT.AutoSize = True
        Me.RadarBuzRT.Location = New System.Drawing.Point(178, 76)
        Me.RadarBuzRT.Name = "RadarBuzRT"
        Me.RadarBuzRT.Size = New System.Drawing.Size(15, 14)
        Me.RadarBuzRT.TabIndex = 45
        Me.RadarBuzRT.Tag = "DONTLOAD"
        Me.RadarBuzRT.UseVisualStyleBackColor = True
        '
        'RadarGreenR
        '
        Me.RadarGreenR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarGreenR.AutoSize = True
        Me.RadarGreenR.Location = New System.Drawing.Point(101, 136)
        Me.RadarGreenR.Name = "RadarGreenR"
        Me.RadarGreenR.Size = New System.Drawing.Size(15, 22)
        Me.RadarGreenR.TabIndex = 60
        Me.RadarGreenR.Tag = "DONTLOAD"
        Me.RadarGreenR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadarGreenR.UseVisualStyleBackColor = True
        '
        'RadarBuzYT
        '
        Me.RadarBuzYT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RadarBuzYT.AutoSize = True
        Me.RadarBuzYT.Location = New System.Drawing.Point(326, 76)
        Me.RadarBuzYT.Name = "RadarBuzYT"
        Me.RadarBuzYT.Size = New System.Drawing.Size(15, 14)
        Me.RadarBuzYT.TabIndex = 44
        Me.RadarBuzYT.Tag = "DONTLOAD"
        Me.RadarBuzYT.UseVisualStyleBackColor = True
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(36, 176)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(39, 13)
        Me.Label220.TabIndex = 15
        Me.Label220.Tag = "TAG725"
        Me.Label220.Text = "Switch"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(33, 23)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(59, 13)
        Me.Label208.TabIndex = 14
        Me.Label208.Tag = "TAG724"
        Me.Label208.Text = "Attivazione"
        '
        'DataGridViewAvanzateAct
        '
        Me.DataGridViewAvanzateAct.AllowUserToAddRows = False
        Me.DataGridViewAvanzateAct.AllowUserToDeleteRows = False
        Me.DataGridViewAvanzateAct.BackgroundColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.DataGridViewAvanzateAct.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridViewAvanzateAct.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle53.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle53.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle53.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle53.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle53.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewAvanzateAct.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewAvanzateAct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewAvanzateAct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn135, Me.DataGridViewCheckBoxColumn141, Me.DataGridViewCheckBoxColumn142, Me.DataGridViewCheckBoxColumn143, Me.DataGridViewCheckBoxColumn144})
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewAvanzateAct.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewAvanzateAct.Location = New System.Drawing.Point(35, 46)
        Me.DataGridViewAvanzateAct.Name = "DataGridViewAvanzateAct"
        Me.DataGridViewAvanzateAct.RowHeadersVisible = False
        Me.DataGridViewAvanzateAct.Size = New System.Drawing.Size(404, 97)
        Me.DataGridViewAvanzateAct.TabIndex = 13
        Me.DataGridViewAvanzateAct.Tag = "DONTLOAD"
        '
        'DataGridViewCheckBoxColumn135
        '
        Me.DataGridViewCheckBoxColumn135.HeaderText = "ON"
        Me.DataGridViewCheckBoxColumn135.Name = "DataGridViewCheckBoxColumn135"
        Me.DataGridViewCheckBoxColumn135.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn135.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn135.Width = 50
        '
        'DataGridViewCheckBoxColumn141
        '
        Me.DataGridViewCheckBoxColumn141.HeaderText = "IP1"
        Me.DataGridViewCheckBoxColumn141.Name = "DataGridViewCheckBoxColumn141"
        Me.DataGridViewCheckBoxColumn141.Width = 50
        '
        'DataGridViewCheckBoxColumn142
        '
        Me.DataGridViewCheckBoxColumn142.HeaderText = "IP2"
        Me.DataGridViewCheckBoxColumn142.Name = "DataGridViewCheckBoxColumn142"
        Me.DataGridViewCheckBoxColumn142.Width = 50
        '
        'DataGridViewCheckBoxColumn143
        '
        Me.DataGridViewCheckBoxColumn143.HeaderText = "IN1"
        Me.DataGridViewCheckBoxColumn143.Name = "DataGridViewCheckBoxColumn143"
        Me.DataGridViewCheckBoxColumn143.Width = 50
        '
        'DataGridViewCheckBoxColumn144
        '
        Me.DataGridViewCheckBoxColumn144.HeaderText = "IN2"
        Me.DataGridViewCheckBoxColumn144.Name = "DataGridViewCheckBoxColumn144"
        Me.DataGridViewCheckBoxColumn144.Width = 50
        '
        'DataGridViewAvanzateSwitch
        '
        Me.DataGridViewAvanzateSwitch.AllowUserToAddRows = False
        Me.DataGridViewAvanzateSwitch.AllowUserToDeleteRows = False
        Me.DataGridViewAvanzateSwitch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewAvanzateSwitch.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridViewAvanzateSwitch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridViewAvanzateSwitch.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewAvanzateSwitch.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewAvanzateSwitch.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewAvanzateSwitch.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn158, Me.DataGridViewCheckBoxColumn164, Me.DataGridViewCheckBoxColumn165, Me.DataGridViewCheckBoxColumn166, Me.DataGridViewCheckBoxColumn167})
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle61.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle61.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewAvanzateSwitch.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewAvanzateSwitch.Location = New System.Drawing.Point(36, 194)
        Me.DataGridViewAvanzateSwitch.Name = "DataGridViewAvanzateSwitch"
        Me.DataGridViewAvanzateSwitch.RowHeadersVisible = False
        Me.DataGridViewAvanzateSwitch.Size = New System.Drawing.Size(401, 91)
        Me.DataGridViewAvanzateSwitch.TabIndex = 13
        Me.DataGridViewAvanzateSwitch.Tag = "DONTLOAD"
        '
        'DataGridViewCheckBoxColumn158
        '
        Me.DataGridViewCheckBoxColumn158.HeaderText = "ON"
        Me.DataGridViewCheckBoxColumn158.Name = "DataGridViewCheckBoxColumn158"
        Me.DataGridViewCheckBoxColumn158.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn158.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn158.Width = 50
        '
        'DataGridViewCheckBoxColumn164
        '
        Me.DataGridViewCheckBoxColumn164.HeaderText = "IP1"
        Me.DataGridViewCheckBoxColumn164.Name = "DataGridViewCheckBoxColumn164"
        Me.DataGridViewCheckBoxColumn164.Width = 50
        '
        'DataGridViewCheckBoxColumn165
        '
        Me.DataGridViewCheckBoxColumn165.HeaderText = "IP2"
        Me.DataGridViewCheckBoxColumn165.Name = "DataGridViewCheckBoxColumn165"
        Me.DataGridViewCheckBoxColumn165.Width = 50
        '
        'DataGridViewCheckBoxColumn166
        '
        Me.DataGridViewCheckBoxColumn166.HeaderText = "IN1"
        Me.DataGridViewCheckBoxColumn166.Name = "DataGridViewCheckBoxColumn166"
        Me.DataGridViewCheckBoxColumn166.Width = 50
        '
        'DataGridViewCheckBoxColumn167
        '
        Me.DataGridViewCheckBoxColumn167.HeaderText = "IN2"
        Me.DataGridViewCheckBoxColumn167.Name = "DataGridViewCheckBoxColumn167"
        Me.DataGridViewCheckBoxColumn167.Width = 50
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.ComboBoxPosRadar4)
        Me.GroupBox37.Controls.Add(Me.ComboBoxPosRadar3)
        Me.GroupBox37.Controls.Add(Me.ComboBoxPosRadarBack)
        Me.GroupBox37.Controls.Add(Me.ComboBoxPosRadarFront)
        Me.GroupBox37.Controls.Add(Me.LabelPosRadar4)
        Me.GroupBox37.Controls.Add(Me.LabelPosRadar3)
        Me.GroupBox37.Controls.Add(Me.LabelPosRadarBack)
        Me.GroupBox37.Controls.Add(Me.LabelPosRadarFront)
        Me.GroupBox37.Location = New System.Drawing.Point(36, 651)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(200, 124)
        Me.GroupBox37.TabIndex = 1
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Tag = "TAG683"
        Me.GroupBox37.Text = "Posizionamento Radar"
        '
        'ComboBoxPosRadar4
        '
        Me.ComboBoxPosRadar4.FormattingEnabled = True
        Me.ComboBoxPosRadar4.Items.AddRange(New Object() {"Normale", "A specchio"})
        Me.ComboBoxPosRadar4.Location = New System.Drawing.Point(100, 98)
        Me.ComboBoxPosRadar4.Name = "ComboBoxPosRadar4"
        Me.ComboBoxPosRadar4.Size = New System.Drawing.Size(96, 21)
        Me.ComboBoxPosRadar4.TabIndex = 7
        Me.ComboBoxPosRadar4.Tag = "TAG670"
        '
        'ComboBoxPosRadar3
        '
        Me.ComboBoxPosRadar3.FormattingEnabled = True
        Me.ComboBoxPosRadar3.Items.AddRange(New Object() {"Normale", "A specchio"})
        Me.ComboBoxPosRadar3.Location = New System.Drawing.Point(100, 72)
        Me.ComboBoxPosRadar3.Name = "ComboBoxPosRadar3"
        Me.ComboBoxPosRadar3.Size = New System.Drawing.Size(96, 21)
        Me.ComboBoxPosRadar3.TabIndex = 6
        Me.ComboBoxPosRadar3.Tag = "TAG670"
        '
        'ComboBoxPosRadarBack
        '
        Me.ComboBoxPosRadarBack.FormattingEnabled = True
        Me.ComboBoxPosRadarBack.Items.AddRange(New Object() {"Normale", "A specchio"})
        Me.ComboBoxPosRadarBack.Location = New System.Drawing.Point(100, 46)
        Me.ComboBoxPosRadarBack.Name = "ComboBoxPosRadarBack"
        Me.ComboBoxPosRadarBack.Size = New System.Drawing.Size(96, 21)
        Me.ComboBoxPosRadarBack.TabIndex = 5
        Me.ComboBoxPosRadarBack.Tag = "TAG670"
        '
        'ComboBoxPosRadarFront
        '
        Me.ComboBoxPosRadarFront.FormattingEnabled = True
        Me.ComboBoxPosRadarFront.Items.AddRange(New Object() {"Normale", "A specchio"})
        Me.ComboBoxPosRadarFront.Location = New System.Drawing.Point(100, 21)
        Me.ComboBoxPosRadarFront.Name = "ComboBoxPosRadarFront"
        Me.ComboBoxPosRadarFront.Size = New System.Drawing.Size(96, 21)
        Me.ComboBoxPosRadarFront.TabIndex = 4
        Me.ComboBoxPosRadarFront.Tag = "TAG670"
        '
        'LabelPosRadar4
        '
        Me.LabelPosRadar4.AutoSize = True
        Me.LabelPosRadar4.Location = New System.Drawing.Point(11, 101)
        Me.LabelPosRadar4.Name = "LabelPosRadar4"
        Me.LabelPosRadar4.Size = New System.Drawing.Size(45, 13)
        Me.LabelPosRadar4.TabIndex = 3
        Me.LabelPosRadar4.Tag = "TAG692"
        Me.LabelPosRadar4.Text = "Radar 4"
        '
        'LabelPosRadar3
        '
        Me.LabelPosRadar3.AutoSize = True
        Me.LabelPosRadar3.Location = New System.Drawing.Point(11, 76)
        Me.LabelPosRadar3.Name = "LabelPosRadar3"
        Me.LabelPosRadar3.Size = New System.Drawing.Size(45, 13)
        Me.LabelPosRadar3.TabIndex = 2
        Me.LabelPosRadar3.Tag = "TAG691"
        Me.LabelPosRadar3.Text = "Radar 3"
        '
        'LabelPosRadarBack
        '
        Me.LabelPosRadarBack.AutoSize = True
        Me.LabelPosRadarBack.Location = New System.Drawing.Point(11, 49)
        Me.LabelPosRadarBack.Name = "LabelPosRadarBack"
        Me.LabelPosRadarBack.Size = New System.Drawing.Size(64, 13)
        Me.LabelPosRadarBack.TabIndex = 1
        Me.LabelPosRadarBack.Tag = "TAG690"
        Me.LabelPosRadarBack.Text = "Radar Back"
        '
        'LabelPosRadarFront
        '
        Me.LabelPosRadarFront.AutoSize = True
        Me.LabelPosRadarFront.Location = New System.Drawing.Point(12, 24)
        Me.LabelPosRadarFront.Name = "LabelPosRadarFront"
        Me.LabelPosRadarFront.Size = New System.Drawing.Size(63, 13)
        Me.LabelPosRadarFront.TabIndex = 0
        Me.LabelPosRadarFront.Tag = "TAG689"
        Me.LabelPosRadarFront.Text = "Radar Front"
        '
        'PanelRadarFixedTop
        '
        Me.PanelRadarFixedTop.Controls.Add(Me.CheckBoxTorretta)
        Me.PanelRadarFixedTop.Controls.Add(Me.ComboBoxSelRadar)
        Me.PanelRadarFixedTop.Controls.Add(Me.LabelSelRadar)
        Me.PanelRadarFixedTop.Controls.Add(Me.CheckBoxAvanzateRadar)
        Me.PanelRadarFixedTop.Location = New System.Drawing.Point(18, 3)
        Me.PanelRadarFixedTop.Name = "PanelRadarFixedTop"
        Me.PanelRadarFixedTop.Size = New System.Drawing.Size(433, 30)
        Me.PanelRadarFixedTop.TabIndex = 30
        Me.PanelRadarFixedTop.Tag = "DONTLOAD"
        '
        'CheckBoxTorretta
        '
        Me.CheckBoxTorretta.AutoSize = True
        Me.CheckBoxTorretta.Location = New System.Drawing.Point(328, 6)
        Me.CheckBoxTorretta.Name = "CheckBoxTorretta"
        Me.CheckBoxTorretta.Size = New System.Drawing.Size(63, 17)
        Me.CheckBoxTorretta.TabIndex = 24
        Me.CheckBoxTorretta.Text = "Torretta"
        Me.CheckBoxTorretta.UseVisualStyleBackColor = True
        '
        'ComboBoxSelRadar
        '
        Me.ComboBoxSelRadar.FormattingEnabled = True
        Me.ComboBoxSelRadar.Items.AddRange(New Object() {"Radar A", "Radar B", "Radar C", "Radar D"})
        Me.ComboBoxSelRadar.Location = New System.Drawing.Point(77, 4)
        Me.ComboBoxSelRadar.Name = "ComboBoxSelRadar"
        Me.ComboBoxSelRadar.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxSelRadar.TabIndex = 15
        Me.ComboBoxSelRadar.Tag = "TAG716"
        '
        'LabelSelRadar
        '
        Me.LabelSelRadar.AutoSize = True
        Me.LabelSelRadar.Location = New System.Drawing.Point(2, 7)
        Me.LabelSelRadar.Name = "LabelSelRadar"
        Me.LabelSelRadar.Size = New System.Drawing.Size(72, 13)
        Me.LabelSelRadar.TabIndex = 16
        Me.LabelSelRadar.Tag = "TAG695"
        Me.LabelSelRadar.Text = "Select Radar:"
        '
        'CheckBoxAvanzateRadar
        '
        Me.CheckBoxAvanzateRadar.AutoSize = True
        Me.CheckBoxAvanzateRadar.Location = New System.Drawing.Point(209, 7)
        Me.CheckBoxAvanzateRadar.Name = "CheckBoxAvanzateRadar"
        Me.CheckBoxAvanzateRadar.Size = New System.Drawing.Size(113, 17)
        Me.CheckBoxAvanzateRadar.TabIndex = 23
        Me.CheckBoxAvanzateRadar.Tag = "TAG186"
        Me.CheckBoxAvanzateRadar.Text = "Modalità avanzata"
        Me.CheckBoxAvanzateRadar.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Button3)
        Me.GroupBox36.Controls.Add(Me.Label202)
        Me.GroupBox36.Controls.Add(Me.ComboBoxSwitchCorsia)
        Me.GroupBox36.ForeColor = System.Drawing.Color.Red
        Me.GroupBox36.Location = New System.Drawing.Point(2, 636)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(468, 108)
        Me.GroupBox36.TabIndex = 27
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Tag = "TAG713"
        Me.GroupBox36.Text = "4.  Modalità corsia"
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(278, 25)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 42)
        Me.Button3.TabIndex = 19
        Me.Button3.Tag = "TAG715"
        Me.Button3.Text = "Configura Corsia"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(27, 38)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(99, 13)
        Me.Label202.TabIndex = 18
        Me.Label202.Tag = "TAG714"
        Me.Label202.Text = "Switch modo corsia"
        '
        'ComboBoxSwitchCorsia
        '
        Me.ComboBoxSwitchCorsia.FormattingEnabled = True
        Me.ComboBoxSwitchCorsia.Items.AddRange(New Object() {"ON", "IP1", "IP2", "IN1", "IN2", "OFF"})
        Me.ComboBoxSwitchCorsia.Location = New System.Drawing.Point(126, 35)
        Me.ComboBoxSwitchCorsia.Name = "ComboBoxSwitchCorsia"
        Me.ComboBoxSwitchCorsia.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxSwitchCorsia.TabIndex = 17
        Me.ComboBoxSwitchCorsia.Tag = "TAG721"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.CkbRadarRedSemaforo)
        Me.GroupBox38.Controls.Add(Me.CkbRadarRedBuzzer)
        Me.GroupBox38.Controls.Add(Me.CkbRadarRedRL3)
        Me.GroupBox38.Controls.Add(Me.CkbRadarRedRL2)
        Me.GroupBox38.Controls.Add(Me.CkbRadarRedRL1)
        Me.GroupBox38.Controls.Add(Me.Label197)
        Me.GroupBox38.Controls.Add(Me.CkbRadarSemaforo)
        Me.GroupBox38.Controls.Add(Me.CkbRadarBuzzer)
        Me.GroupBox38.Controls.Add(Me.CkbRadarRL3)
        Me.GroupBox38.Controls.Add(Me.CkbRadarRL2)
        Me.GroupBox38.Controls.Add(Me.CkbRadarRL1)
        Me.GroupBox38.Controls.Add(Me.Label203)
        Me.GroupBox38.Controls.Add(Me.GroupBox39)
        Me.GroupBox38.ForeColor = System.Drawing.Color.Red
        Me.GroupBox38.Location = New System.Drawing.Point(2, 380)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(468, 253)
        Me.GroupBox38.TabIndex = 26
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Tag = "TAG703"
        Me.GroupBox38.Text = "3. Posizionamento"
        '
        'CkbRadarRedSemaforo
        '
        Me.CkbRadarRedSemaforo.AutoSize = True
        Me.CkbRadarRedSemaforo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CkbRadarRedSemaforo.Location = New System.Drawing.Point(286, 200)
        Me.CkbRadarRedSemaforo.Name = "CkbRadarRedSemaforo"
        Me.CkbRadarRedSemaforo.Size = New System.Drawing.Size(71, 17)
        Me.CkbRadarRedSemaforo.TabIndex = 30
        Me.CkbRadarRedSemaforo.Tag = "TAG712"
        Me.CkbRadarRedSemaforo.Text = "Semaforo"
        Me.CkbRadarRedSemaforo.UseVisualStyleBackColor = True
        '
        'CkbRadarRedBuzzer
        '
        Me.CkbRadarRedBuzzer.AutoSize = True
        Me.CkbRadarRedBuzzer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CkbRadarRedBuzzer.Location = New System.Drawing.Point(286, 178)
        Me.CkbRadarRedBuzzer.Name = "CkbRadarRedBuzzer"
        Me.CkbRadarRedBuzzer.Size = New System.Drawing.Size(58, 17)
        Me.CkbRadarRedBuzzer.TabIndex = 29
        Me.CkbRadarRedBuzzer.Tag = "TAG711"
        Me.CkbRadarRedBuzzer.Text = "Buzzer"
        Me.CkbRadarRedBuzzer.UseVisualStyleBackColor = True
        '
        'CkbRadarRedRL3
        '
        Me.CkbRadarRedRL3.AutoSize = True
        Me.CkbRadarRedRL3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CkbRadarRedRL3.Location = New System.Drawing.Point(286, 156)
        Me.CkbRadarRedRL3.Name = "CkbRadarRedRL3"
        Me.CkbRadarRedRL3.Size = New System.Drawing.Size(46, 17)
        Me.CkbRadarRedRL3.TabIndex = 26
        Me.CkbRadarRedRL3.Tag = "TAG710"
        Me.CkbRadarRedRL3.Text = "RL3"
        Me.CkbRadarRedRL3.UseVisualStyleBackColor = True
        '
        'CkbRadarRedRL2
        '
        Me.CkbRadarRedRL2.AutoSize = True
        Me.CkbRadarRedRL2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CkbRadarRedRL2.Location = New System.Drawing.Point(286, 133)
        Me.CkbRadarRedRL2.Name = "CkbRadarRedRL2"
        Me.CkbRadarRedRL2.Size = New System.Drawing.Size(46, 17)
        Me.CkbRadarRedRL2.TabIndex = 27
        Me.CkbRadarRedRL2.Tag = "TAG709"
        Me.CkbRadarRedRL2.Text = "RL2"
        Me.CkbRadarRedRL2.UseVisualStyleBackColor = True
        '
        'CkbRadarRedRL1
        '
        Me.CkbRadarRedRL1.AutoSize = True
        Me.CkbRadarRedRL1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CkbRadarRedRL1.Location = New System.Drawing.Point(286, 110)
        Me.CkbRadarRedRL1.Name = "CkbRadarRedRL1"
        Me.CkbRadarRedRL1.Size = New System.Drawing.Size(46, 17)
        Me.CkbRadarRedRL1.TabIndex = 28
        Me.CkbRadarRedRL1.Tag = "TAG708"
        Me.CkbRadarRedRL1.Text = "RL1"
        Me.CkbRadarRedRL1.UseVisualStyleBackColor = True
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.ForeColor = System.Drawing.Color.Crimson
        Me.Label197.Location = New System.Drawing.Point(283, 91)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(127, 13)
        Me.Label197.TabIndex = 25
        Me.Label197.Tag = "TAG707"
        Me.Label197.Text = "Quando zona Allarme"
        '
        'CkbRadarSemaforo
        '
        Me.CkbRadarSemaforo.AutoSize = True
        Me.CkbRadarSemaforo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CkbRadarSemaforo.Location = New System.Drawing.Point(20, 200)
        Me.CkbRadarSemaforo.Name = "CkbRadarSemaforo"
        Me.CkbRadarSemaforo.Size = New System.Drawing.Size(71, 17)
        Me.CkbRadarSemaforo.TabIndex = 24
        Me.CkbRadarSemaforo.Tag = "TAG712"
        Me.CkbRadarSemaforo.Text = "Semaforo"
        Me.CkbRadarSemaforo.UseVisualStyleBackColor = True
        '
        'CkbRadarBuzzer
        '
        Me.CkbRadarBuzzer.AutoSize = True
        Me.CkbRadarBuzzer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CkbRadarBuzzer.Location = New System.Drawing.Point(20, 178)
        Me.CkbRadarBuzzer.Name = "CkbRadarBuzzer"
        Me.CkbRadarBuzzer.Size = New System.Drawing.Size(58, 17)
        Me.CkbRadarBuzzer.TabIndex = 23
        Me.CkbRadarBuzzer.Tag = "TAG711"
        Me.CkbRadarBuzzer.Text = "Buzzer"
        Me.CkbRadarBuzzer.UseVisualStyleBackColor = True
        '
        'CkbRadarRL3
        '
        Me.CkbRadarRL3.AutoSize = True
        Me.CkbRadarRL3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CkbRadarRL3.Location = New System.Drawing.Point(20, 156)
        Me.CkbRadarRL3.Name = "CkbRadarRL3"
        Me.CkbRadarRL3.Size = New System.Drawing.Size(46, 17)
        Me.CkbRadarRL3.TabIndex = 20
        Me.CkbRadarRL3.Tag = "TAG710"
        Me.CkbRadarRL3.Text = "RL3"
        Me.CkbRadarRL3.UseVisualStyleBackColor = True
        '
        'CkbRadarRL2
        '
        Me.CkbRadarRL2.AutoSize = True
        Me.CkbRadarRL2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CkbRadarRL2.Location = New System.Drawing.Point(20, 133)
        Me.CkbRadarRL2.Name = "CkbRadarRL2"
        Me.CkbRadarRL2.Size = New System.Drawing.Size(46, 17)
        Me.CkbRadarRL2.TabIndex = 21
        Me.CkbRadarRL2.Tag = "TAG709"
        Me.CkbRadarRL2.Text = "RL2"
        Me.CkbRadarRL2.UseVisualStyleBackColor = True
        '
        'CkbRadarRL1
        '
        Me.CkbRadarRL1.AutoSize = True
        Me.CkbRadarRL1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CkbRadarRL1.Location = New System.Drawing.Point(20, 110)
        Me.CkbRadarRL1.Name = "CkbRadarRL1"
        Me.CkbRadarRL1.Size = New System.Drawing.Size(46, 17)
        Me.CkbRadarRL1.TabIndex = 22
        Me.CkbRadarRL1.Tag = "TAG708"
        Me.CkbRadarRL1.Text = "RL1"
        Me.CkbRadarRL1.UseVisualStyleBackColor = True
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.ForeColor = System.Drawing.Color.Gold
        Me.Label203.Location = New System.Drawing.Point(17, 91)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(133, 13)
        Me.Label203.TabIndex = 19
        Me.Label203.Tag = "TAG706"
        Me.Label203.Text = "Quando zona Warning"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.RadioButtonRadarInverse)
        Me.GroupBox39.Controls.Add(Me.RadioButtonRadarNormal)
        Me.GroupBox39.Location = New System.Drawing.Point(3, 10)
        Me.GroupBox39.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(459, 67)
        Me.GroupBox39.TabIndex = 18
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Tag = "DONTLOAD"
        '
        'RadioButtonRadarInverse
        '
        Me.RadioButtonRadarInverse.AutoSize = True
        Me.RadioButtonRadarInverse.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonRadarInverse.Location = New System.Drawing.Point(139, 29)
        Me.RadioButtonRadarInverse.Name = "RadioButtonRadarInverse"
        Me.RadioButtonRadarInverse.Size = New System.Drawing.Size(63, 17)
        Me.RadioButtonRadarInverse.TabIndex = 1
        Me.RadioButtonRadarInverse.TabStop = True
        Me.RadioButtonRadarInverse.Tag = "TAG705"
        Me.RadioButtonRadarInverse.Text = "Invertito"
        Me.RadioButtonRadarInverse.UseVisualStyleBackColor = True
        '
        'RadioButtonRadarNormal
        '
        Me.RadioButtonRadarNormal.AutoSize = True
        Me.RadioButtonRadarNormal.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonRadarNormal.Location = New System.Drawing.Point(37, 29)
        Me.RadioButtonRadarNormal.Name = "RadioButtonRadarNormal"
        Me.RadioButtonRadarNormal.Size = New System.Drawing.Size(64, 17)
        Me.RadioButtonRadarNormal.TabIndex = 0
        Me.RadioButtonRadarNormal.TabStop = True
        Me.RadioButtonRadarNormal.Tag = "TAG704"
        Me.RadioButtonRadarNormal.Text = "Normale"
        Me.RadioButtonRadarNormal.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.LabelRadarAvvisoDistanze)
        Me.GroupBox40.Controls.Add(Me.Panel39)
        Me.GroupBox40.ForeColor = System.Drawing.Color.Red
        Me.GroupBox40.Location = New System.Drawing.Point(2, 166)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(468, 210)
        Me.GroupBox40.TabIndex = 25
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Tag = "TAG699"
        Me.GroupBox40.Text = "2.  Distanze "
        '
        'LabelRadarAvvisoDistanze
        '
        Me.LabelRadarAvvisoDistanze.Location = New System.Drawing.Point(167, 20)
        Me.LabelRadarAvvisoDistanze.Name = "LabelRadarAvvisoDistanze"
        Me.LabelRadarAvvisoDistanze.Size = New System.Drawing.Size(272, 66)
        Me.LabelRadarAvvisoDistanze.TabIndex = 3
        Me.LabelRadarAvvisoDistanze.Tag = "TAG702"
        Me.LabelRadarAvvisoDistanze.Text = "Avviso: la distanza di warning è stata automaticamente impostata per essere magg" & _
    "iore rispetto a quella di allarme. Utilizzare il tasto scrivi per accettare la m" & _
    "odifica automatica ."
        Me.LabelRadarAvvisoDistanze.Visible = False
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.TextBox207)
        Me.Panel39.Controls.Add(Me.Label207)
        Me.Panel39.Controls.Add(Me.TextBox206)
        Me.Panel39.Controls.Add(Me.Label206)
        Me.Panel39.Controls.Add(Me.Label205)
        Me.Panel39.Controls.Add(Me.Label204)
        Me.Panel39.Controls.Add(Me.TrackBarWarning)
        Me.Panel39.Controls.Add(Me.TrackBarAlarm)
        Me.Panel39.Location = New System.Drawing.Point(19, 21)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(134, 154)
        Me.Panel39.TabIndex = 2
        Me.Panel39.Tag = "DONTLOAD"
        '
        'TextBox207
        '
        Me.TextBox207.Location = New System.Drawing.Point(36, 113)
        Me.TextBox207.Name = "TextBox207"
        Me.TextBox207.Size = New System.Drawing.Size(53, 20)
        Me.TextBox207.TabIndex = 32
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(36, 116)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(51, 13)
        Me.Label207.TabIndex = 5
        Me.Label207.Tag = "DONTLOAD"
        Me.Label207.Text = "Label207"
        '
        'TextBox206
        '
        Me.TextBox206.Location = New System.Drawing.Point(37, 47)
        Me.TextBox206.Name = "TextBox206"
        Me.TextBox206.Size = New System.Drawing.Size(52, 20)
        Me.TextBox206.TabIndex = 31
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(36, 51)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(51, 13)
        Me.Label206.TabIndex = 4
        Me.Label206.Tag = "DONTLOAD"
        Me.Label206.Text = "Label206"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.ForeColor = System.Drawing.Color.Red
        Me.Label205.Location = New System.Drawing.Point(15, 72)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(85, 13)
        Me.Label205.TabIndex = 3
        Me.Label205.Tag = "TAG701"
        Me.Label205.Text = "Distanza Allarme"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.ForeColor = System.Drawing.Color.Orange
        Me.Label204.Location = New System.Drawing.Point(14, 6)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(91, 13)
        Me.Label204.TabIndex = 2
        Me.Label204.Tag = "TAG700"
        Me.Label204.Text = "Distanza Warning"
        '
        'TrackBarWarning
        '
        Me.TrackBarWarning.Location = New System.Drawing.Point(12, 22)
        Me.TrackBarWarning.Maximum = 80
        Me.TrackBarWarning.Name = "TrackBarWarning"
        Me.TrackBarWarning.Size = New System.Drawing.Size(104, 45)
        Me.TrackBarWarning.TabIndex = 0
        Me.TrackBarWarning.Tag = "DONTLOAD"
        '
        'TrackBarAlarm
        '
        Me.TrackBarAlarm.Location = New System.Drawing.Point(13, 88)
        Me.TrackBarAlarm.Maximum = 80
        Me.TrackBarAlarm.Name = "TrackBarAlarm"
        Me.TrackBarAlarm.Size = New System.Drawing.Size(104, 45)
        Me.TrackBarAlarm.TabIndex = 1
        Me.TrackBarAlarm.Tag = "DONTLOAD"
        '
        'GroupBoxInitRadar
        '
        Me.GroupBoxInitRadar.Controls.Add(Me.Label224)
        Me.GroupBoxInitRadar.Controls.Add(Me.GroupBoxAttivaRadar)
        Me.GroupBoxInitRadar.Controls.Add(Me.GroupboxRadarError)
        Me.GroupBoxInitRadar.ForeColor = System.Drawing.Color.Red
        Me.GroupBoxInitRadar.Location = New System.Drawing.Point(3, 34)
        Me.GroupBoxInitRadar.Name = "GroupBoxInitRadar"
        Me.GroupBoxInitRadar.Size = New System.Drawing.Size(468, 129)
        Me.GroupBoxInitRadar.TabIndex = 24
        Me.GroupBoxInitRadar.TabStop = False
        Me.GroupBoxInitRadar.Tag = "TAG696"
        Me.GroupBoxInitRadar.Text = "1. Inizializzazione radar"
        '
        'Label224
        '
        Me.Label224.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label224.Location = New System.Drawing.Point(156, 16)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(309, 110)
        Me.Label224.TabIndex = 0
        Me.Label224.Tag = "TAG723"
        Me.Label224.Text = "Selezionare la condizione di attivazione radar. Al verificarsi della condizione s" & _
    "celta, il radar si attiverà. Per tenere il radar sempre attivo è possibile selez" & _
    "ionare la voce ON. "
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxAttivaRadar
        '
        Me.GroupBoxAttivaRadar.Controls.Add(Me.LabelAttivaRadar)
        Me.GroupBoxAttivaRadar.Controls.Add(Me.ComboBoxAttivaRadar)
        Me.GroupBoxAttivaRadar.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBoxAttivaRadar.Location = New System.Drawing.Point(3, 16)
        Me.GroupBoxAttivaRadar.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBoxAttivaRadar.Name = "GroupBoxAttivaRadar"
        Me.GroupBoxAttivaRadar.Size = New System.Drawing.Size(153, 110)
        Me.GroupBoxAttivaRadar.TabIndex = 1
        Me.GroupBoxAttivaRadar.TabStop = False
        Me.GroupBoxAttivaRadar.Tag = "DONTLOAD"
        '
        'LabelAttivaRadar
        '
        Me.LabelAttivaRadar.AutoSize = True
        Me.LabelAttivaRadar.Location = New System.Drawing.Point(14, 33)
        Me.LabelAttivaRadar.Name = "LabelAttivaRadar"
        Me.LabelAttivaRadar.Size = New System.Drawing.Size(61, 13)
        Me.LabelAttivaRadar.TabIndex = 17
        Me.LabelAttivaRadar.Tag = "TAG697"
        Me.LabelAttivaRadar.Text = "Attiva radar"
        '
        'ComboBoxAttivaRadar
        '
        Me.ComboBoxAttivaRadar.FormattingEnabled = True
        Me.ComboBoxAttivaRadar.Items.AddRange(New Object() {"ON", "IP1", "IP2", "IN1", "IN2", "OFF"})
        Me.ComboBoxAttivaRadar.Location = New System.Drawing.Point(15, 53)
        Me.ComboBoxAttivaRadar.Name = "ComboBoxAttivaRadar"
        Me.ComboBoxAttivaRadar.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxAttivaRadar.TabIndex = 16
        Me.ComboBoxAttivaRadar.Tag = "TAG721"
        '
        'GroupboxRadarError
        '
        Me.GroupboxRadarError.Controls.Add(Me.PictureBox11)
        Me.GroupboxRadarError.Controls.Add(Me.LabelRadarAdvanced)
        Me.GroupboxRadarError.Location = New System.Drawing.Point(56, 16)
        Me.GroupboxRadarError.Name = "GroupboxRadarError"
        Me.GroupboxRadarError.Size = New System.Drawing.Size(375, 108)
        Me.GroupboxRadarError.TabIndex = 3
        Me.GroupboxRadarError.TabStop = False
        Me.GroupboxRadarError.Tag = "TAG698"
        Me.GroupboxRadarError.Text = "Attenzione !"
        Me.GroupboxRadarError.Visible = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(240, 10)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(66, 66)
        Me.PictureBox11.TabIndex = 3
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Tag = "DONTLOAD"
        '
        'LabelRadarAdvanced
        '
        Me.LabelRadarAdvanced.Location = New System.Drawing.Point(19, 17)
        Me.LabelRadarAdvanced.Name = "LabelRadarAdvanced"
        Me.LabelRadarAdvanced.Size = New System.Drawing.Size(230, 80)
        Me.LabelRadarAdvanced.TabIndex = 2
        Me.LabelRadarAdvanced.Tag = "TAG694"
        Me.LabelRadarAdvanced.Text = "ERRORE: alcuni parametri avanzati sovrascrivono la configurazione del radar scelt" & _
    "o. Risolvere prima i problemi di configurazione "
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle68.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle68.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle68.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle68.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle68.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle68
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewCheckBoxColumn123, Me.DataGridViewCheckBoxColumn124, Me.DataGridViewCheckBoxColumn125, Me.DataGridViewCheckBoxColumn126, Me.DataGridViewCheckBoxColumn127, Me.DataGridViewCheckBoxColumn128, Me.DataGridViewCheckBoxColumn129, Me.DataGridViewCheckBoxColumn130, Me.DataGridViewCheckBoxColumn131, Me.DataGridViewCheckBoxColumn132, Me.DataGridViewCheckBoxColumn133, Me.DataGridViewCheckBoxColumn134, Me.DataGridViewComboBoxColumn1, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewComboBoxColumn2, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle69.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle69.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle69.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle69.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle69.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle69
        Me.DataGridView1.Location = New System.Drawing.Point(0, 34)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(0, 65535)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.Tag = "GDMA11"
        Me.DataGridView1.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewCheckBoxColumn123
        '
        Me.DataGridViewCheckBoxColumn123.HeaderText = "P 0"
        Me.DataGridViewCheckBoxColumn123.Name = "DataGridViewCheckBoxColumn123"
        Me.DataGridViewCheckBoxColumn123.Width = 30
        '
        'DataGridViewCheckBoxColumn124
        '
        Me.DataGridViewCheckBoxColumn124.HeaderText = "P 1"
        Me.DataGridViewCheckBoxColumn124.Name = "DataGridViewCheckBoxColumn124"
        Me.DataGridViewCheckBoxColumn124.Width = 30
        '
        'DataGridViewCheckBoxColumn125
        '
        Me.DataGridViewCheckBoxColumn125.HeaderText = "P 2"
        Me.DataGridViewCheckBoxColumn125.Name = "DataGridViewCheckBoxColumn125"
        Me.DataGridViewCheckBoxColumn125.Width = 30
        '
        'DataGridViewCheckBoxColumn126
        '
        Me.DataGridViewCheckBoxColumn126.HeaderText = "P 3"
        Me.DataGridViewCheckBoxColumn126.Name = "DataGridViewCheckBoxColumn126"
        Me.DataGridViewCheckBoxColumn126.Width = 30
        '
        'DataGridViewCheckBoxColumn127
        '
        Me.DataGridViewCheckBoxColumn127.HeaderText = "AWE"
        Me.DataGridViewCheckBoxColumn127.Name = "DataGridViewCheckBoxColumn127"
        Me.DataGridViewCheckBoxColumn127.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn127.Width = 40
        '
        'DataGridViewCheckBoxColumn128
        '
        Me.DataGridViewCheckBoxColumn128.HeaderText = "W"
        Me.DataGridViewCheckBoxColumn128.Name = "DataGridViewCheckBoxColumn128"
        Me.DataGridViewCheckBoxColumn128.Width = 35
        '
        'DataGridViewCheckBoxColumn129
        '
        Me.DataGridViewCheckBoxColumn129.HeaderText = "A"
        Me.DataGridViewCheckBoxColumn129.Name = "DataGridViewCheckBoxColumn129"
        Me.DataGridViewCheckBoxColumn129.Width = 35
        '
        'DataGridViewCheckBoxColumn130
        '
        Me.DataGridViewCheckBoxColumn130.HeaderText = "WM"
        Me.DataGridViewCheckBoxColumn130.Name = "DataGridViewCheckBoxColumn130"
        Me.DataGridViewCheckBoxColumn130.Width = 35
        '
        'DataGridViewCheckBoxColumn131
        '
        Me.DataGridViewCheckBoxColumn131.HeaderText = "AM"
        Me.DataGridViewCheckBoxColumn131.Name = "DataGridViewCheckBoxColumn131"
        Me.DataGridViewCheckBoxColumn131.Width = 35
        '
        'DataGridViewCheckBoxColumn132
        '
        Me.DataGridViewCheckBoxColumn132.HeaderText = "SMS"
        Me.DataGridViewCheckBoxColumn132.Name = "DataGridViewCheckBoxColumn132"
        Me.DataGridViewCheckBoxColumn132.Width = 50
        '
        'DataGridViewCheckBoxColumn133
        '
        Me.DataGridViewCheckBoxColumn133.HeaderText = "EMAIL"
        Me.DataGridViewCheckBoxColumn133.Name = "DataGridViewCheckBoxColumn133"
        Me.DataGridViewCheckBoxColumn133.Width = 60
        '
        'DataGridViewCheckBoxColumn134
        '
        Me.DataGridViewCheckBoxColumn134.HeaderText = "CALL"
        Me.DataGridViewCheckBoxColumn134.Name = "DataGridViewCheckBoxColumn134"
        Me.DataGridViewCheckBoxColumn134.Width = 50
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.HeaderText = "Polarità"
        Me.DataGridViewComboBoxColumn1.Items.AddRange(New Object() {"Polarità+", "Polarità -"})
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tempo Warning (s)"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Tempo Allarme (s)"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 50
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Livello Warning"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 50
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Livello Allarme"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 50
        '
        'DataGridViewComboBoxColumn2
        '
        Me.DataGridViewComboBoxColumn2.HeaderText = "Selezione"
        Me.DataGridViewComboBoxColumn2.Items.AddRange(New Object() {"Media", "Istantaneo"})
        Me.DataGridViewComboBoxColumn2.Name = "DataGridViewComboBoxColumn2"
        Me.DataGridViewComboBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Tempo valore medio (s)"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 90
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Codice sensore"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "um"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.ButtonWriteRadar)
        Me.Panel40.Controls.Add(Me.ButtonReadRadar)
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel40.Location = New System.Drawing.Point(3, 510)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(786, 44)
        Me.Panel40.TabIndex = 18
        Me.Panel40.Tag = "DONTLOAD"
        '
        'ButtonWriteRadar
        '
        Me.ButtonWriteRadar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonWriteRadar.Image = CType(resources.GetObject("ButtonWriteRadar.Image"), System.Drawing.Image)
        Me.ButtonWriteRadar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonWriteRadar.Location = New System.Drawing.Point(701, 8)
        Me.ButtonWriteRadar.Name = "ButtonWriteRadar"
        Me.ButtonWriteRadar.Size = New System.Drawing.Size(78, 28)
        Me.ButtonWriteRadar.TabIndex = 7
        Me.ButtonWriteRadar.Tag = "BTMA79"
        Me.ButtonWriteRadar.Text = "Scrivi"
        Me.ButtonWriteRadar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonWriteRadar.UseVisualStyleBackColor = True
        '
        'ButtonReadRadar
        '
        Me.ButtonReadRadar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonReadRadar.Image = CType(resources.GetObject("ButtonReadRadar.Image"), System.Drawing.Image)
        Me.ButtonReadRadar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonReadRadar.Location = New System.Drawing.Point(619, 8)
        Me.ButtonReadRadar.Name = "ButtonReadRadar"
        Me.ButtonReadRadar.Size = New System.Drawing.Size(78, 28)
        Me.ButtonReadRadar.TabIndex = 6
        Me.ButtonReadRadar.Tag = "BTMA45"
        Me.ButtonReadRadar.Text = "Leggi"
        Me.ButtonReadRadar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonReadRadar.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Panel3)
        Me.TabPage8.Controls.Add(Me.LabelNumeroRadar)
        Me.TabPage8.Controls.Add(Me.PanelEnableRadarEdit)
        Me.TabPage8.Controls.Add(Me.GroupBox33)
        Me.TabPage8.Controls.Add(Me.LabelDebugCoords)
        Me.TabPage8.Controls.Add(Me.Panel33)
        Me.TabPage8.Controls.Add(Me.Panel)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(792, 557)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Tag = "TAG665"
        Me.TabPage8.Text = "Configura corsia"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(3, 450)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(786, 60)
        Me.Panel3.TabIndex = 70
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RL3NC)
        Me.Panel6.Controls.Add(Me.RL3NO)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(392, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(196, 60)
        Me.Panel6.TabIndex = 2
        '
        'RL3NC
        '
        Me.RL3NC.AutoSize = True
        Me.RL3NC.Dock = System.Windows.Forms.DockStyle.Top
        Me.RL3NC.Location = New System.Drawing.Point(0, 17)
        Me.RL3NC.Name = "RL3NC"
        Me.RL3NC.Size = New System.Drawing.Size(196, 17)
        Me.RL3NC.TabIndex = 1
        Me.RL3NC.TabStop = True
        Me.RL3NC.Text = "Relay 3 Normally Closed"
        Me.RL3NC.UseVisualStyleBackColor = True
        '
        'RL3NO
        '
        Me.RL3NO.AutoSize = True
        Me.RL3NO.Dock = System.Windows.Forms.DockStyle.Top
        Me.RL3NO.Location = New System.Drawing.Point(0, 0)
        Me.RL3NO.Name = "RL3NO"
        Me.RL3NO.Size = New System.Drawing.Size(196, 17)
        Me.RL3NO.TabIndex = 0
        Me.RL3NO.TabStop = True
        Me.RL3NO.Text = "Relay 3 Normally Open"
        Me.RL3NO.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RL2NC)
        Me.Panel5.Controls.Add(Me.RL2NO)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(196, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(196, 60)
        Me.Panel5.TabIndex = 1
        '
        'RL2NC
        '
        Me.RL2NC.AutoSize = True
        Me.RL2NC.Dock = System.Windows.Forms.DockStyle.Top
        Me.RL2NC.Location = New System.Drawing.Point(0, 17)
        Me.RL2NC.Name = "RL2NC"
        Me.RL2NC.Size = New System.Drawing.Size(196, 17)
        Me.RL2NC.TabIndex = 1
        Me.RL2NC.TabStop = True
        Me.RL2NC.Text = "Relay 2 Normally Closed"
        Me.RL2NC.UseVisualStyleBackColor = True
        '
        'RL2NO
        '
        Me.RL2NO.AutoSize = True
        Me.RL2NO.Dock = System.Windows.Forms.DockStyle.Top
        Me.RL2NO.Location = New System.Drawing.Point(0, 0)
        Me.RL2NO.Name = "RL2NO"
        Me.RL2NO.Size = New System.Drawing.Size(196, 17)
        Me.RL2NO.TabIndex = 0
        Me.RL2NO.TabStop = True
        Me.RL2NO.Text = "Relay 2 Normally Open"
        Me.RL2NO.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RL1NC)
        Me.Panel4.Controls.Add(Me.RL1NO)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(196, 60)
        Me.Panel4.TabIndex = 0
        '
        'RL1NC
        '
        Me.RL1NC.AutoSize = True
        Me.RL1NC.Dock = System.Windows.Forms.DockStyle.Top
        Me.RL1NC.Location = New System.Drawing.Point(0, 17)
        Me.RL1NC.Name = "RL1NC"
        Me.RL1NC.Size = New System.Drawing.Size(196, 17)
        Me.RL1NC.TabIndex = 1
        Me.RL1NC.TabStop = True
        Me.RL1NC.Text = "Relay 1 Normally Closed"
        Me.RL1NC.UseVisualStyleBackColor = True
        '
        'RL1NO
        '
        Me.RL1NO.AutoSize = True
        Me.RL1NO.Dock = System.Windows.Forms.DockStyle.Top
        Me.RL1NO.Location = New System.Drawing.Point(0, 0)
        Me.RL1NO.Name = "RL1NO"
        Me.RL1NO.Size = New System.Drawing.Size(196, 17)
        Me.RL1NO.TabIndex = 0
        Me.RL1NO.TabStop = True
        Me.RL1NO.Text = "Relay 1 Normally Open"
        Me.RL1NO.UseVisualStyleBackColor = True
        '
        'LabelNumeroRadar
        '
        Me.LabelNumeroRadar.AutoSize = True
        Me.LabelNumeroRadar.Location = New System.Drawing.Point(201, 10)
        Me.LabelNumeroRadar.Name = "LabelNumeroRadar"
        Me.LabelNumeroRadar.Size = New System.Drawing.Size(36, 13)
        Me.LabelNumeroRadar.TabIndex = 6
        Me.LabelNumeroRadar.Tag = "DONTLOAD"
        Me.LabelNumeroRadar.Text = "Radar"
        '
        'PanelEnableRadarEdit
        '
        Me.PanelEnableRadarEdit.Controls.Add(Me.RadioButtonEditYellow)
        Me.PanelEnableRadarEdit.Controls.Add(Me.RadioButtonEditRed)
        Me.PanelEnableRadarEdit.Controls.Add(Me.CheckBoxEditRadar)
        Me.PanelEnableRadarEdit.Location = New System.Drawing.Point(286, 302)
        Me.PanelEnableRadarEdit.Name = "PanelEnableRadarEdit"
        Me.PanelEnableRadarEdit.Size = New System.Drawing.Size(175, 49)
        Me.PanelEnableRadarEdit.TabIndex = 5
        Me.PanelEnableRadarEdit.Tag = "DONTLOAD"
        '
        'RadioButtonEditYellow
        '
        Me.RadioButtonEditYellow.AutoSize = True
        Me.RadioButtonEditYellow.Enabled = False
        Me.RadioButtonEditYellow.Location = New System.Drawing.Point(96, 28)
        Me.RadioButtonEditYellow.Name = "RadioButtonEditYellow"
        Me.RadioButtonEditYellow.Size = New System.Drawing.Size(51, 17)
        Me.RadioButtonEditYellow.TabIndex = 2
        Me.RadioButtonEditYellow.TabStop = True
        Me.RadioButtonEditYellow.Tag = "TAG719"
        Me.RadioButtonEditYellow.Text = "Giallo"
        Me.RadioButtonEditYellow.UseVisualStyleBackColor = True
        '
        'RadioButtonEditRed
        '
        Me.RadioButtonEditRed.AutoSize = True
        Me.RadioButtonEditRed.Enabled = False
        Me.RadioButtonEditRed.Location = New System.Drawing.Point(6, 28)
        Me.RadioButtonEditRed.Name = "RadioButtonEditRed"
        Me.RadioButtonEditRed.Size = New System.Drawing.Size(55, 17)
        Me.RadioButtonEditRed.TabIndex = 1
        Me.RadioButtonEditRed.TabStop = True
        Me.RadioButtonEditRed.Tag = "TAG718"
        Me.RadioButtonEditRed.Text = "Rosso"
        Me.RadioButtonEditRed.UseVisualStyleBackColor = True
        '
        'CheckBoxEditRadar
        '
        Me.CheckBoxEditRadar.AutoSize = True
        Me.CheckBoxEditRadar.Location = New System.Drawing.Point(9, 4)
        Me.CheckBoxEditRadar.Name = "CheckBoxEditRadar"
        Me.CheckBoxEditRadar.Size = New System.Drawing.Size(44, 17)
        Me.CheckBoxEditRadar.TabIndex = 0
        Me.CheckBoxEditRadar.Tag = "TAG717"
        Me.CheckBoxEditRadar.Text = "Edit"
        Me.CheckBoxEditRadar.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.NumericUpDownNodoTorretta)
        Me.GroupBox33.Controls.Add(Me.LabelnodoTorretta)
        Me.GroupBox33.Controls.Add(Me.CheckBoxDisableBackRadar)
        Me.GroupBox33.Controls.Add(Me.CheckBoxDisableFrontRadar)
        Me.GroupBox33.Controls.Add(Me.NumericUpDownNodoBack)
        Me.GroupBox33.Controls.Add(Me.NumericUpDownNodoFront)
        Me.GroupBox33.Controls.Add(Me.Label200)
        Me.GroupBox33.Controls.Add(Me.Label199)
        Me.GroupBox33.Location = New System.Drawing.Point(7, 267)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(255, 128)
        Me.GroupBox33.TabIndex = 4
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Tag = "TAG680"
        Me.GroupBox33.Text = "Settings Nodi"
        Me.GroupBox33.Visible = False
        '
        'NumericUpDownNodoTorretta
        '
        Me.NumericUpDownNodoTorretta.Location = New System.Drawing.Point(111, 84)
        Me.NumericUpDownNodoTorretta.Name = "NumericUpDownNodoTorretta"
        Me.NumericUpDownNodoTorretta.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDownNodoTorretta.TabIndex = 7
        Me.NumericUpDownNodoTorretta.Tag = "DONTLOAD"
        '
        'LabelnodoTorretta
        '
        Me.LabelnodoTorretta.AutoSize = True
        Me.LabelnodoTorretta.Location = New System.Drawing.Point(14, 88)
        Me.LabelnodoTorretta.Name = "LabelnodoTorretta"
        Me.LabelnodoTorretta.Size = New System.Drawing.Size(73, 13)
        Me.LabelnodoTorretta.TabIndex = 6
        Me.LabelnodoTorretta.Tag = ""
        Me.LabelnodoTorretta.Text = "Nodo Torretta"
        '
        'CheckBoxDisableBackRadar
        '
        Me.CheckBoxDisableBackRadar.AutoSize = True
        Me.CheckBoxDisableBackRadar.Location = New System.Drawing.Point(174, 55)
        Me.CheckBoxDisableBackRadar.Name = "CheckBoxDisableBackRadar"
        Me.CheckBoxDisableBackRadar.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxDisableBackRadar.TabIndex = 5
        Me.CheckBoxDisableBackRadar.Tag = "TAG679"
        Me.CheckBoxDisableBackRadar.Text = "Disabilitato"
        Me.CheckBoxDisableBackRadar.UseVisualStyleBackColor = True
        '
        'CheckBoxDisableFrontRadar
        '
        Me.CheckBoxDisableFrontRadar.AutoSize = True
        Me.CheckBoxDisableFrontRadar.Location = New System.Drawing.Point(174, 32)
        Me.CheckBoxDisableFrontRadar.Name = "CheckBoxDisableFrontRadar"
        Me.CheckBoxDisableFrontRadar.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxDisableFrontRadar.TabIndex = 4
        Me.CheckBoxDisableFrontRadar.Tag = "TAG679"
        Me.CheckBoxDisableFrontRadar.Text = "Disabilitato"
        Me.CheckBoxDisableFrontRadar.UseVisualStyleBackColor = True
        '
        'NumericUpDownNodoBack
        '
        Me.NumericUpDownNodoBack.Location = New System.Drawing.Point(111, 53)
        Me.NumericUpDownNodoBack.Name = "NumericUpDownNodoBack"
        Me.NumericUpDownNodoBack.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDownNodoBack.TabIndex = 3
        Me.NumericUpDownNodoBack.Tag = "DONTLOAD"
        '
        'NumericUpDownNodoFront
        '
        Me.NumericUpDownNodoFront.Location = New System.Drawing.Point(111, 30)
        Me.NumericUpDownNodoFront.Name = "NumericUpDownNodoFront"
        Me.NumericUpDownNodoFront.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDownNodoFront.TabIndex = 2
        Me.NumericUpDownNodoFront.Tag = "DONTLOAD"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(14, 57)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(83, 13)
        Me.Label200.TabIndex = 1
        Me.Label200.Tag = "TAG678"
        Me.Label200.Text = "Nodo Posteriore"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(14, 32)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(78, 13)
        Me.Label199.TabIndex = 0
        Me.Label199.Tag = "TAG677"
        Me.Label199.Text = "Nodo Anteriore"
        '
        'LabelDebugCoords
        '
        Me.LabelDebugCoords.AutoSize = True
        Me.LabelDebugCoords.Location = New System.Drawing.Point(413, 272)
        Me.LabelDebugCoords.Name = "LabelDebugCoords"
        Me.LabelDebugCoords.Size = New System.Drawing.Size(55, 13)
        Me.LabelDebugCoords.TabIndex = 3
        Me.LabelDebugCoords.Tag = "TAG681"
        Me.LabelDebugCoords.Text = "Metri : ND"
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.ButtonScriviCorsia)
        Me.Panel33.Controls.Add(Me.ButtonLeggiCorsia)
        Me.Panel33.Controls.Add(Me.ButtonSetupCorsia)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel33.Location = New System.Drawing.Point(3, 510)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(786, 44)
        Me.Panel33.TabIndex = 1
        Me.Panel33.Tag = "DONTLOAD"
        '
        'ButtonScriviCorsia
        '
        Me.ButtonScriviCorsia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonScriviCorsia.Image = CType(resources.GetObject("ButtonScriviCorsia.Image"), System.Drawing.Image)
        Me.ButtonScriviCorsia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonScriviCorsia.Location = New System.Drawing.Point(701, 8)
        Me.ButtonScriviCorsia.Name = "ButtonScriviCorsia"
        Me.ButtonScriviCorsia.Size = New System.Drawing.Size(78, 28)
        Me.ButtonScriviCorsia.TabIndex = 7
        Me.ButtonScriviCorsia.Tag = "BTMA79"
        Me.ButtonScriviCorsia.Text = "Scrivi"
        Me.ButtonScriviCorsia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonScriviCorsia.UseVisualStyleBackColor = True
        '
        'ButtonLeggiCorsia
        '
        Me.ButtonLeggiCorsia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLeggiCorsia.Image = CType(resources.GetObject("ButtonLeggiCorsia.Image"), System.Drawing.Image)
        Me.ButtonLeggiCorsia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonLeggiCorsia.Location = New System.Drawing.Point(618, 8)
        Me.ButtonLeggiCorsia.Name = "ButtonLeggiCorsia"
        Me.ButtonLeggiCorsia.Size = New System.Drawing.Size(78, 28)
        Me.ButtonLeggiCorsia.TabIndex = 6
        Me.ButtonLeggiCorsia.Tag = "BTMA45"
        Me.ButtonLeggiCorsia.Text = "Leggi"
        Me.ButtonLeggiCorsia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonLeggiCorsia.UseVisualStyleBackColor = True
        '
        'ButtonSetupCorsia
        '
        Me.ButtonSetupCorsia.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonSetupCorsia.Location = New System.Drawing.Point(0, 0)
        Me.ButtonSetupCorsia.Name = "ButtonSetupCorsia"
        Me.ButtonSetupCorsia.Size = New System.Drawing.Size(151, 44)
        Me.ButtonSetupCorsia.TabIndex = 0
        Me.ButtonSetupCorsia.Tag = "TAG666"
        Me.ButtonSetupCorsia.Text = "Impostazione automatica"
        Me.ButtonSetupCorsia.UseVisualStyleBackColor = True
        '
        'Panel
        '
        Me.Panel.Location = New System.Drawing.Point(3, 29)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(475, 237)
        Me.Panel.TabIndex = 0
        Me.Panel.Tag = "DONTLOAD"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(792, 557)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Input Output Status"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.PanelFirmwareUpdate, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel9, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel8, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel7, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel6, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel5, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 8
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(786, 551)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'PanelFirmwareUpdate
        '
        Me.PanelFirmwareUpdate.BackColor = System.Drawing.Color.Transparent
        Me.PanelFirmwareUpdate.Controls.Add(Me.ButtonCheckUpdate)
        Me.PanelFirmwareUpdate.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelFirmwareUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFirmwareUpdate.Location = New System.Drawing.Point(3, 213)
        Me.PanelFirmwareUpdate.Name = "PanelFirmwareUpdate"
        Me.PanelFirmwareUpdate.Size = New System.Drawing.Size(780, 335)
        Me.PanelFirmwareUpdate.TabIndex = 33
        Me.PanelFirmwareUpdate.Tag = "DONTLOAD"
        '
        'ButtonCheckUpdate
        '
        Me.ButtonCheckUpdate.FlatAppearance.BorderColor = System.Drawing.Color.GreenYellow
        Me.ButtonCheckUpdate.FlatAppearance.BorderSize = 3
        Me.ButtonCheckUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonCheckUpdate.Location = New System.Drawing.Point(10, 37)
        Me.ButtonCheckUpdate.Name = "ButtonCheckUpdate"
        Me.ButtonCheckUpdate.Size = New System.Drawing.Size(120, 80)
        Me.ButtonCheckUpdate.TabIndex = 3
        Me.ButtonCheckUpdate.Tag = "TAG97"
        Me.ButtonCheckUpdate.Text = "Controllo automatico degli aggiornamenti"
        Me.ButtonCheckUpdate.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 73.07805!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.92195!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonCaricaFW, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxNomeFW, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(780, 27)
        Me.TableLayoutPanel1.TabIndex = 2
        Me.TableLayoutPanel1.Tag = "DONTLOAD"
        '
        'ButtonCaricaFW
        '
        Me.ButtonCaricaFW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonCaricaFW.Location = New System.Drawing.Point(573, 3)
        Me.ButtonCaricaFW.Name = "ButtonCaricaFW"
        Me.ButtonCaricaFW.Size = New System.Drawing.Size(204, 21)
        Me.ButtonCaricaFW.TabIndex = 1
        Me.ButtonCaricaFW.Tag = "BTMA137"
        Me.ButtonCaricaFW.Text = "Carica Firmware"
        Me.ButtonCaricaFW.UseVisualStyleBackColor = True
        '
        'TextBoxNomeFW
        '
        Me.TextBoxNomeFW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxNomeFW.Location = New System.Drawing.Point(3, 3)
        Me.TextBoxNomeFW.Name = "TextBoxNomeFW"
        Me.TextBoxNomeFW.Size = New System.Drawing.Size(564, 20)
        Me.TextBoxNomeFW.TabIndex = 0
        Me.TextBoxNomeFW.Tag = "DONTLOAD"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.RL3, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 183)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(780, 24)
        Me.TableLayoutPanel9.TabIndex = 6
        '
        'RL3
        '
        Me.RL3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RL3.Location = New System.Drawing.Point(393, 0)
        Me.RL3.Name = "RL3"
        Me.RL3.Size = New System.Drawing.Size(384, 24)
        Me.RL3.TabIndex = 1
        Me.RL3.Text = "N/A"
        Me.RL3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Location = New System.Drawing.Point(3, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(384, 24)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Relay 3:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.RL1, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label29, 0, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 123)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(780, 24)
        Me.TableLayoutPanel8.TabIndex = 5
        '
        'RL1
        '
        Me.RL1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RL1.Location = New System.Drawing.Point(393, 0)
        Me.RL1.Name = "RL1"
        Me.RL1.Size = New System.Drawing.Size(384, 24)
        Me.RL1.TabIndex = 1
        Me.RL1.Text = "N/A"
        Me.RL1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(3, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(384, 24)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Relay 1:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.RL2, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label27, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 153)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(780, 24)
        Me.TableLayoutPanel7.TabIndex = 4
        '
        'RL2
        '
        Me.RL2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RL2.Location = New System.Drawing.Point(393, 0)
        Me.RL2.Name = "RL2"
        Me.RL2.Size = New System.Drawing.Size(384, 24)
        Me.RL2.TabIndex = 1
        Me.RL2.Text = "N/A"
        Me.RL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Location = New System.Drawing.Point(3, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(384, 24)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Relay 2:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.IP4, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 93)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(780, 24)
        Me.TableLayoutPanel6.TabIndex = 3
        '
        'IP4
        '
        Me.IP4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IP4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IP4.Location = New System.Drawing.Point(393, 0)
        Me.IP4.Name = "IP4"
        Me.IP4.Size = New System.Drawing.Size(384, 24)
        Me.IP4.TabIndex = 1
        Me.IP4.Text = "N/A"
        Me.IP4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Location = New System.Drawing.Point(3, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(384, 24)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Negative sense Input :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.IP3, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 63)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(780, 24)
        Me.TableLayoutPanel5.TabIndex = 2
        '
        'IP3
        '
        Me.IP3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IP3.Location = New System.Drawing.Point(393, 0)
        Me.IP3.Name = "IP3"
        Me.IP3.Size = New System.Drawing.Size(384, 24)
        Me.IP3.TabIndex = 1
        Me.IP3.Text = "N/A"
        Me.IP3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(384, 24)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Negative sense Input 1:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.IP2, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 33)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(780, 24)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'IP2
        '
        Me.IP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IP2.Location = New System.Drawing.Point(393, 0)
        Me.IP2.Name = "IP2"
        Me.IP2.Size = New System.Drawing.Size(384, 24)
        Me.IP2.TabIndex = 1
        Me.IP2.Text = "N/A"
        Me.IP2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Location = New System.Drawing.Point(3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(384, 24)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Positive sense Input 2:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.IP1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(780, 24)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'IP1
        '
        Me.IP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IP1.Location = New System.Drawing.Point(393, 0)
        Me.IP1.Name = "IP1"
        Me.IP1.Size = New System.Drawing.Size(384, 24)
        Me.IP1.TabIndex = 1
        Me.IP1.Text = "N/A"
        Me.IP1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(384, 24)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Positive sense Input 1:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControlIO
        '
        Me.TabControlIO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlIO.Location = New System.Drawing.Point(0, 0)
        Me.TabControlIO.Name = "TabControlIO"
        Me.TabControlIO.SelectedIndex = 0
        Me.TabControlIO.Size = New System.Drawing.Size(800, 583)
        Me.TabControlIO.TabIndex = 129
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBox4)
        Me.Panel2.Controls.Add(Me.PictureBoxAt)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.PictureBoxUnlock)
        Me.Panel2.Controls.Add(Me.ComboBoxComPort)
        Me.Panel2.Controls.Add(Me.LabelInfo)
        Me.Panel2.Controls.Add(Me.BtnConnetti)
        Me.Panel2.Controls.Add(Me.BtnDisconnetti)
        Me.Panel2.Controls.Add(Me.PanelConnectionStatus)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(800, 64)
        Me.Panel2.TabIndex = 128
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Image = My.Resources.Resource1.icons8_aiuto_80
        Me.PictureBox4.Location = New System.Drawing.Point(707, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(38, 38)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 131
        Me.PictureBox4.TabStop = False
        '
        'PictureBoxAt
        '
        Me.PictureBoxAt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxAt.Image = My.Resources.Resource1.AT
        Me.PictureBoxAt.Location = New System.Drawing.Point(616, 6)
        Me.PictureBoxAt.Name = "PictureBoxAt"
        Me.PictureBoxAt.Size = New System.Drawing.Size(39, 38)
        Me.PictureBoxAt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAt.TabIndex = 130
        Me.PictureBoxAt.TabStop = False
        Me.PictureBoxAt.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = My.Resources.Resource1.icons8_info_popup_100
        Me.PictureBox3.Location = New System.Drawing.Point(751, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(37, 36)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 129
        Me.PictureBox3.TabStop = False
        '
        'PictureBoxUnlock
        '
        Me.PictureBoxUnlock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxUnlock.Image = My.Resources.Resource1.icons8_sblocca_2_64
        Me.PictureBoxUnlock.InitialImage = Nothing
        Me.PictureBoxUnlock.Location = New System.Drawing.Point(661, 6)
        Me.PictureBoxUnlock.Name = "PictureBoxUnlock"
        Me.PictureBoxUnlock.Size = New System.Drawing.Size(39, 38)
        Me.PictureBoxUnlock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxUnlock.TabIndex = 128
        Me.PictureBoxUnlock.TabStop = False
        Me.PictureBoxUnlock.Visible = False
        '
        'ComboBoxComPort
        '
        Me.ComboBoxComPort.FormattingEnabled = True
        Me.ComboBoxComPort.Location = New System.Drawing.Point(276, 7)
        Me.ComboBoxComPort.Name = "ComboBoxComPort"
        Me.ComboBoxComPort.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxComPort.TabIndex = 127
        '
        'LabelInfo
        '
        Me.LabelInfo.AutoSize = True
        Me.LabelInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelInfo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelInfo.Location = New System.Drawing.Point(218, 35)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(0, 13)
        Me.LabelInfo.TabIndex = 126
        '
        'PanelPWP
        '
        Me.PanelPWP.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelPWP.BackColor = System.Drawing.Color.White
        Me.PanelPWP.BackgroundImage = CType(resources.GetObject("PanelPWP.BackgroundImage"), System.Drawing.Image)
        Me.PanelPWP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PanelPWP.Controls.Add(Me.LabelPWP_msg)
        Me.PanelPWP.Controls.Add(Me.PictureBox2)
        Me.PanelPWP.Controls.Add(Me.PictureBox1)
        Me.PanelPWP.Controls.Add(Me.ButtonPWP_stop)
        Me.PanelPWP.Controls.Add(Me.ProgressBarPWP_total)
        Me.PanelPWP.Controls.Add(Me.ProgressBarPWP_current)
        Me.PanelPWP.Location = New System.Drawing.Point(260, 273)
        Me.PanelPWP.Name = "PanelPWP"
        Me.PanelPWP.Size = New System.Drawing.Size(280, 100)
        Me.PanelPWP.TabIndex = 215
        Me.PanelPWP.Tag = "DONTLOAD"
        Me.PanelPWP.Visible = False
        '
        'LabelPWP_msg
        '
        Me.LabelPWP_msg.BackColor = System.Drawing.Color.Transparent
        Me.LabelPWP_msg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPWP_msg.Location = New System.Drawing.Point(30, 21)
        Me.LabelPWP_msg.Name = "LabelPWP_msg"
        Me.LabelPWP_msg.Size = New System.Drawing.Size(220, 59)
        Me.LabelPWP_msg.TabIndex = 2
        Me.LabelPWP_msg.Tag = "DONTLOAD"
        Me.LabelPWP_msg.Text = "Label123"
        Me.LabelPWP_msg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(250, 21)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 59)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "DONTLOAD"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 59)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "DONTLOAD"
        '
        'ButtonPWP_stop
        '
        Me.ButtonPWP_stop.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPWP_stop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonPWP_stop.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.ButtonPWP_stop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.ButtonPWP_stop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ButtonPWP_stop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPWP_stop.Location = New System.Drawing.Point(0, 0)
        Me.ButtonPWP_stop.Name = "ButtonPWP_stop"
        Me.ButtonPWP_stop.Size = New System.Drawing.Size(280, 21)
        Me.ButtonPWP_stop.TabIndex = 3
        Me.ButtonPWP_stop.Tag = "DONTLOAD"
        Me.ButtonPWP_stop.Text = "STOP"
        Me.ButtonPWP_stop.UseVisualStyleBackColor = False
        '
        'ProgressBarPWP_total
        '
        Me.ProgressBarPWP_total.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBarPWP_total.Location = New System.Drawing.Point(0, 80)
        Me.ProgressBarPWP_total.Name = "ProgressBarPWP_total"
        Me.ProgressBarPWP_total.Size = New System.Drawing.Size(280, 10)
        Me.ProgressBarPWP_total.TabIndex = 1
        Me.ProgressBarPWP_total.Tag = "DONTLOAD"
        '
        'ProgressBarPWP_current
        '
        Me.ProgressBarPWP_current.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBarPWP_current.Location = New System.Drawing.Point(0, 90)
        Me.ProgressBarPWP_current.Name = "ProgressBarPWP_current"
        Me.ProgressBarPWP_current.Size = New System.Drawing.Size(280, 10)
        Me.ProgressBarPWP_current.TabIndex = 0
        Me.ProgressBarPWP_current.Tag = "DONTLOAD"
        '
        'OFD
        '
        Me.OFD.Tag = "DONTLOAD"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 647)
        Me.Controls.Add(Me.PanelPWP)
        Me.Controls.Add(Me.PanelConf)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.Text = "Lane Radar"
        Me.PanelConnectionStatus.ResumeLayout(False)
        Me.PanelConnectionStatus.PerformLayout()
        Me.PanelConf.ResumeLayout(False)
        Me.PanelRadar.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.PanelRadarAvanzate.ResumeLayout(False)
        Me.PanelRadarAvanzate.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        CType(Me.NumericUpDownYelRear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRedRear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        CType(Me.NumericUpDownYelFront, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRedFront, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox34.ResumeLayout(False)
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        CType(Me.DataGridViewAvanzateAct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewAvanzateSwitch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.PanelRadarFixedTop.ResumeLayout(False)
        Me.PanelRadarFixedTop.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        CType(Me.TrackBarWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxInitRadar.ResumeLayout(False)
        Me.GroupBoxAttivaRadar.ResumeLayout(False)
        Me.GroupBoxAttivaRadar.PerformLayout()
        Me.GroupboxRadarError.ResumeLayout(False)
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel40.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PanelEnableRadarEdit.ResumeLayout(False)
        Me.PanelEnableRadarEdit.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        CType(Me.NumericUpDownNodoTorretta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownNodoBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownNodoFront, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel33.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.PanelFirmwareUpdate.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxUnlock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPWP.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
