<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHRUs
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHRUs))
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Percent = New System.Windows.Forms.DataGridTextBoxColumn
        Me.SubLu = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Landuse = New System.Windows.Forms.DataGridTextBoxColumn
        Me.tpSplit = New System.Windows.Forms.TabPage
        Me.grpExempt = New System.Windows.Forms.GroupBox
        Me.cmdDelExempt = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.lstExempt = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboAddExempt = New System.Windows.Forms.ComboBox
        Me.grpSplits = New System.Windows.Forms.GroupBox
        Me.cmdDelSubLu = New System.Windows.Forms.Button
        Me.cmdRmvLu = New System.Windows.Forms.Button
        Me.cmdAddSubLu = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboEditLu = New System.Windows.Forms.ComboBox
        Me.cboNewLu = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dgLuSplit = New System.Windows.Forms.DataGrid
        Me.SplitLu = New System.Windows.Forms.DataGridTableStyle
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.tpThresh = New System.Windows.Forms.TabPage
        Me.grpSoils = New System.Windows.Forms.GroupBox
        Me.lblArea2 = New System.Windows.Forms.Label
        Me.lblSoilMax = New System.Windows.Forms.Label
        Me.lblSoilMin = New System.Windows.Forms.Label
        Me.slLS = New System.Windows.Forms.TrackBar
        Me.txtSoilValue = New System.Windows.Forms.TextBox
        Me.grpSlope = New System.Windows.Forms.GroupBox
        Me.lblArea3 = New System.Windows.Forms.Label
        Me.lblSlpMax = New System.Windows.Forms.Label
        Me.lblSlpMin = New System.Windows.Forms.Label
        Me.slSlp = New System.Windows.Forms.TrackBar
        Me.txtSlpValue = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optHRU = New System.Windows.Forms.RadioButton
        Me.optDominant = New System.Windows.Forms.RadioButton
        Me.optPerc = New System.Windows.Forms.RadioButton
        Me.grpLu = New System.Windows.Forms.GroupBox
        Me.lblArea1 = New System.Windows.Forms.Label
        Me.lblLuMax = New System.Windows.Forms.Label
        Me.lblLuMin = New System.Windows.Forms.Label
        Me.slLU = New System.Windows.Forms.TrackBar
        Me.txtLUvalue = New System.Windows.Forms.TextBox
        Me.grpThreshold = New System.Windows.Forms.GroupBox
        Me.optArea = New System.Windows.Forms.RadioButton
        Me.optPct = New System.Windows.Forms.RadioButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.cmdCreateHRUs = New System.Windows.Forms.Button
        Me.cmdCancelCreation = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.tpSplit.SuspendLayout()
        Me.grpExempt.SuspendLayout()
        Me.grpSplits.SuspendLayout()
        CType(Me.dgLuSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpThresh.SuspendLayout()
        Me.grpSoils.SuspendLayout()
        CType(Me.slLS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSlope.SuspendLayout()
        CType(Me.slSlp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.grpLu.SuspendLayout()
        CType(Me.slLU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpThreshold.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(352, 486)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Landuse Splitting"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 341)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 144)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Landuse Threshold Exemptions"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 77)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 32)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Delete Exempt Lu"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(176, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Exempt Landuses"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(176, 45)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(152, 95)
        Me.ListBox1.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Add Exempt Landuse"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(16, 45)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(144, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.ComboBox2)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.DataGrid1)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(336, 320)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Landuse Split"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(16, 157)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 32)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Delete Sub-Lu"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(16, 197)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 32)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = "Remove Split Landuse"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(16, 117)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(88, 32)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "Add Sub-Lu"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Select New Landuse to Split"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(184, 45)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(144, 21)
        Me.ComboBox2.TabIndex = 2
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(16, 45)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(152, 21)
        Me.ComboBox3.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(184, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Select Split Landuse to Edit"
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(112, 85)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(216, 152)
        Me.DataGrid1.TabIndex = 4
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(160, 245)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 24)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Cancel Edits"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(248, 245)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(72, 24)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "Save Edits"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.Button7)
        Me.TabPage3.Controls.Add(Me.Button8)
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(352, 486)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "HRU Thresholds"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.TrackBar1)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 213)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(320, 104)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Soil class percentage (%) over land use area"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(160, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 16)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "hectares"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(272, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "100"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 16)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "0"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(8, 53)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(280, 45)
        Me.TrackBar1.TabIndex = 2
        Me.TrackBar1.TickFrequency = 5
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(104, 29)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(56, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "0"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.TrackBar2)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 325)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(320, 104)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Slope class percentage (%) over soil area"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(160, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 16)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "hectares"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(272, 85)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "100"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 16)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "0"
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(8, 53)
        Me.TrackBar2.Maximum = 100
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(280, 45)
        Me.TrackBar2.TabIndex = 2
        Me.TrackBar2.TickFrequency = 5
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(104, 29)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(56, 20)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "0"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton1)
        Me.GroupBox6.Controls.Add(Me.RadioButton2)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 21)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(208, 64)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "HRU Definition"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(16, 29)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Dominant Land Use - Soils"
        '
        'RadioButton2
        '
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(16, 45)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(200, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Multiple Hydrologic Response Unit"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.TrackBar3)
        Me.GroupBox7.Controls.Add(Me.TextBox3)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 93)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(320, 104)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Land use percentage (%) over subbasin area"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(160, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 16)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "hectares"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(272, 85)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "100"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 85)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 16)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "0"
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(8, 53)
        Me.TrackBar3.Maximum = 100
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(280, 45)
        Me.TrackBar3.TabIndex = 1
        Me.TrackBar3.TickFrequency = 5
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(104, 29)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(56, 20)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Text = "0"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton3)
        Me.GroupBox8.Controls.Add(Me.RadioButton4)
        Me.GroupBox8.Location = New System.Drawing.Point(232, 21)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(104, 64)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Threshold"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(16, 45)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.Text = "Area"
        '
        'RadioButton4
        '
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(16, 29)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(80, 16)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Percentage"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(256, 445)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 32)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Help"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(136, 445)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(80, 32)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = "Close"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(24, 445)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(80, 32)
        Me.Button9.TabIndex = 4
        Me.Button9.Text = "OK"
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(352, 486)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "TabPage1"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Percent
        '
        Me.Percent.Format = ""
        Me.Percent.FormatInfo = Nothing
        Me.Percent.HeaderText = "Percent"
        Me.Percent.MappingName = "PERCENT"
        Me.Percent.Width = 60
        '
        'SubLu
        '
        Me.SubLu.Format = ""
        Me.SubLu.FormatInfo = Nothing
        Me.SubLu.HeaderText = "Sub-Lu"
        Me.SubLu.MappingName = "SUBLU"
        Me.SubLu.Width = 50
        '
        'Landuse
        '
        Me.Landuse.Format = ""
        Me.Landuse.FormatInfo = Nothing
        Me.Landuse.HeaderText = "Landuse"
        Me.Landuse.MappingName = "LANDUSE"
        Me.Landuse.Width = 60
        '
        'tpSplit
        '
        Me.tpSplit.Controls.Add(Me.grpExempt)
        Me.tpSplit.Controls.Add(Me.grpSplits)
        Me.tpSplit.Location = New System.Drawing.Point(4, 22)
        Me.tpSplit.Name = "tpSplit"
        Me.tpSplit.Size = New System.Drawing.Size(380, 495)
        Me.tpSplit.TabIndex = 1
        Me.tpSplit.Text = "Landuse Splitting"
        Me.tpSplit.UseVisualStyleBackColor = True
        '
        'grpExempt
        '
        Me.grpExempt.Controls.Add(Me.cmdDelExempt)
        Me.grpExempt.Controls.Add(Me.Label5)
        Me.grpExempt.Controls.Add(Me.lstExempt)
        Me.grpExempt.Controls.Add(Me.Label4)
        Me.grpExempt.Controls.Add(Me.cboAddExempt)
        Me.grpExempt.Enabled = False
        Me.grpExempt.Location = New System.Drawing.Point(8, 341)
        Me.grpExempt.Name = "grpExempt"
        Me.grpExempt.Size = New System.Drawing.Size(366, 144)
        Me.grpExempt.TabIndex = 11
        Me.grpExempt.TabStop = False
        Me.grpExempt.Text = "Landuse Threshold Exemptions"
        '
        'cmdDelExempt
        '
        Me.cmdDelExempt.Location = New System.Drawing.Point(16, 77)
        Me.cmdDelExempt.Name = "cmdDelExempt"
        Me.cmdDelExempt.Size = New System.Drawing.Size(144, 32)
        Me.cmdDelExempt.TabIndex = 15
        Me.cmdDelExempt.Text = "Delete Exempt Lu"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(202, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Exempt Landuses"
        '
        'lstExempt
        '
        Me.lstExempt.Location = New System.Drawing.Point(202, 45)
        Me.lstExempt.Name = "lstExempt"
        Me.lstExempt.Size = New System.Drawing.Size(152, 95)
        Me.lstExempt.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Add Exempt Landuse"
        '
        'cboAddExempt
        '
        Me.cboAddExempt.Location = New System.Drawing.Point(16, 45)
        Me.cboAddExempt.Name = "cboAddExempt"
        Me.cboAddExempt.Size = New System.Drawing.Size(144, 21)
        Me.cboAddExempt.TabIndex = 2
        '
        'grpSplits
        '
        Me.grpSplits.Controls.Add(Me.cmdDelSubLu)
        Me.grpSplits.Controls.Add(Me.cmdRmvLu)
        Me.grpSplits.Controls.Add(Me.cmdAddSubLu)
        Me.grpSplits.Controls.Add(Me.Label1)
        Me.grpSplits.Controls.Add(Me.cboEditLu)
        Me.grpSplits.Controls.Add(Me.cboNewLu)
        Me.grpSplits.Controls.Add(Me.Label2)
        Me.grpSplits.Controls.Add(Me.dgLuSplit)
        Me.grpSplits.Controls.Add(Me.cmdCancel)
        Me.grpSplits.Controls.Add(Me.cmdSave)
        Me.grpSplits.Enabled = False
        Me.grpSplits.Location = New System.Drawing.Point(8, 13)
        Me.grpSplits.Name = "grpSplits"
        Me.grpSplits.Size = New System.Drawing.Size(366, 320)
        Me.grpSplits.TabIndex = 10
        Me.grpSplits.TabStop = False
        Me.grpSplits.Text = "Landuse Split"
        '
        'cmdDelSubLu
        '
        Me.cmdDelSubLu.Location = New System.Drawing.Point(16, 157)
        Me.cmdDelSubLu.Name = "cmdDelSubLu"
        Me.cmdDelSubLu.Size = New System.Drawing.Size(88, 32)
        Me.cmdDelSubLu.TabIndex = 14
        Me.cmdDelSubLu.Text = "Delete Sub-Lu"
        '
        'cmdRmvLu
        '
        Me.cmdRmvLu.Location = New System.Drawing.Point(16, 197)
        Me.cmdRmvLu.Name = "cmdRmvLu"
        Me.cmdRmvLu.Size = New System.Drawing.Size(88, 32)
        Me.cmdRmvLu.TabIndex = 13
        Me.cmdRmvLu.Text = "Remove Split Landuse"
        '
        'cmdAddSubLu
        '
        Me.cmdAddSubLu.Location = New System.Drawing.Point(16, 117)
        Me.cmdAddSubLu.Name = "cmdAddSubLu"
        Me.cmdAddSubLu.Size = New System.Drawing.Size(88, 32)
        Me.cmdAddSubLu.TabIndex = 12
        Me.cmdAddSubLu.Text = "Add Sub-Lu"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select New Landuse to Split"
        '
        'cboEditLu
        '
        Me.cboEditLu.Location = New System.Drawing.Point(210, 45)
        Me.cboEditLu.Name = "cboEditLu"
        Me.cboEditLu.Size = New System.Drawing.Size(144, 21)
        Me.cboEditLu.TabIndex = 2
        '
        'cboNewLu
        '
        Me.cboNewLu.Location = New System.Drawing.Point(16, 45)
        Me.cboNewLu.Name = "cboNewLu"
        Me.cboNewLu.Size = New System.Drawing.Size(152, 21)
        Me.cboNewLu.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(210, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Select Split Landuse to Edit"
        '
        'dgLuSplit
        '
        Me.dgLuSplit.DataMember = ""
        Me.dgLuSplit.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgLuSplit.Location = New System.Drawing.Point(112, 85)
        Me.dgLuSplit.Name = "dgLuSplit"
        Me.dgLuSplit.Size = New System.Drawing.Size(242, 152)
        Me.dgLuSplit.TabIndex = 4
        Me.dgLuSplit.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.SplitLu})
        '
        'SplitLu
        '
        Me.SplitLu.DataGrid = Me.dgLuSplit
        Me.SplitLu.HeaderForeColor = System.Drawing.SystemColors.ControlText
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(189, 245)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 24)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "Cancel Edits"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(277, 245)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(72, 24)
        Me.cmdSave.TabIndex = 8
        Me.cmdSave.Text = "Save Edits"
        '
        'tpThresh
        '
        Me.tpThresh.Controls.Add(Me.grpSoils)
        Me.tpThresh.Controls.Add(Me.grpSlope)
        Me.tpThresh.Controls.Add(Me.GroupBox2)
        Me.tpThresh.Controls.Add(Me.grpLu)
        Me.tpThresh.Controls.Add(Me.grpThreshold)
        Me.tpThresh.Location = New System.Drawing.Point(4, 22)
        Me.tpThresh.Name = "tpThresh"
        Me.tpThresh.Size = New System.Drawing.Size(380, 495)
        Me.tpThresh.TabIndex = 0
        Me.tpThresh.Text = "HRU Thresholds"
        Me.tpThresh.UseVisualStyleBackColor = True
        '
        'grpSoils
        '
        Me.grpSoils.Controls.Add(Me.lblArea2)
        Me.grpSoils.Controls.Add(Me.lblSoilMax)
        Me.grpSoils.Controls.Add(Me.lblSoilMin)
        Me.grpSoils.Controls.Add(Me.slLS)
        Me.grpSoils.Controls.Add(Me.txtSoilValue)
        Me.grpSoils.Location = New System.Drawing.Point(16, 213)
        Me.grpSoils.Name = "grpSoils"
        Me.grpSoils.Size = New System.Drawing.Size(354, 104)
        Me.grpSoils.TabIndex = 3
        Me.grpSoils.TabStop = False
        Me.grpSoils.Text = "Soil class percentage (%) over land use area"
        '
        'lblArea2
        '
        Me.lblArea2.Location = New System.Drawing.Point(175, 29)
        Me.lblArea2.Name = "lblArea2"
        Me.lblArea2.Size = New System.Drawing.Size(69, 16)
        Me.lblArea2.TabIndex = 5
        Me.lblArea2.Text = "%"
        '
        'lblSoilMax
        '
        Me.lblSoilMax.Location = New System.Drawing.Point(308, 85)
        Me.lblSoilMax.Name = "lblSoilMax"
        Me.lblSoilMax.Size = New System.Drawing.Size(40, 16)
        Me.lblSoilMax.TabIndex = 4
        Me.lblSoilMax.Text = "100"
        '
        'lblSoilMin
        '
        Me.lblSoilMin.Location = New System.Drawing.Point(16, 85)
        Me.lblSoilMin.Name = "lblSoilMin"
        Me.lblSoilMin.Size = New System.Drawing.Size(16, 16)
        Me.lblSoilMin.TabIndex = 3
        Me.lblSoilMin.Text = "0"
        '
        'slLS
        '
        Me.slLS.Location = New System.Drawing.Point(8, 65)
        Me.slLS.Maximum = 100
        Me.slLS.Name = "slLS"
        Me.slLS.Size = New System.Drawing.Size(328, 45)
        Me.slLS.TabIndex = 2
        Me.slLS.TickFrequency = 5
        '
        'txtSoilValue
        '
        Me.txtSoilValue.Location = New System.Drawing.Point(119, 29)
        Me.txtSoilValue.Name = "txtSoilValue"
        Me.txtSoilValue.Size = New System.Drawing.Size(56, 20)
        Me.txtSoilValue.TabIndex = 1
        Me.txtSoilValue.Text = "0"
        '
        'grpSlope
        '
        Me.grpSlope.Controls.Add(Me.lblArea3)
        Me.grpSlope.Controls.Add(Me.lblSlpMax)
        Me.grpSlope.Controls.Add(Me.lblSlpMin)
        Me.grpSlope.Controls.Add(Me.slSlp)
        Me.grpSlope.Controls.Add(Me.txtSlpValue)
        Me.grpSlope.Location = New System.Drawing.Point(16, 337)
        Me.grpSlope.Name = "grpSlope"
        Me.grpSlope.Size = New System.Drawing.Size(354, 104)
        Me.grpSlope.TabIndex = 9
        Me.grpSlope.TabStop = False
        Me.grpSlope.Text = "Slope class percentage (%) over soil area"
        '
        'lblArea3
        '
        Me.lblArea3.Location = New System.Drawing.Point(175, 28)
        Me.lblArea3.Name = "lblArea3"
        Me.lblArea3.Size = New System.Drawing.Size(69, 17)
        Me.lblArea3.TabIndex = 5
        Me.lblArea3.Text = "%"
        '
        'lblSlpMax
        '
        Me.lblSlpMax.Location = New System.Drawing.Point(308, 82)
        Me.lblSlpMax.Name = "lblSlpMax"
        Me.lblSlpMax.Size = New System.Drawing.Size(40, 16)
        Me.lblSlpMax.TabIndex = 4
        Me.lblSlpMax.Text = "100"
        '
        'lblSlpMin
        '
        Me.lblSlpMin.Location = New System.Drawing.Point(16, 85)
        Me.lblSlpMin.Name = "lblSlpMin"
        Me.lblSlpMin.Size = New System.Drawing.Size(16, 16)
        Me.lblSlpMin.TabIndex = 3
        Me.lblSlpMin.Text = "0"
        '
        'slSlp
        '
        Me.slSlp.Location = New System.Drawing.Point(8, 53)
        Me.slSlp.Maximum = 100
        Me.slSlp.Name = "slSlp"
        Me.slSlp.Size = New System.Drawing.Size(328, 45)
        Me.slSlp.TabIndex = 2
        Me.slSlp.TickFrequency = 5
        '
        'txtSlpValue
        '
        Me.txtSlpValue.Location = New System.Drawing.Point(119, 28)
        Me.txtSlpValue.Name = "txtSlpValue"
        Me.txtSlpValue.Size = New System.Drawing.Size(56, 20)
        Me.txtSlpValue.TabIndex = 1
        Me.txtSlpValue.Text = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optHRU)
        Me.GroupBox2.Controls.Add(Me.optDominant)
        Me.GroupBox2.Controls.Add(Me.optPerc)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(244, 87)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "HRU Definition"
        '
        'optHRU
        '
        Me.optHRU.AutoSize = True
        Me.optHRU.Enabled = False
        Me.optHRU.Location = New System.Drawing.Point(16, 43)
        Me.optHRU.Name = "optHRU"
        Me.optHRU.Size = New System.Drawing.Size(97, 17)
        Me.optHRU.TabIndex = 2
        Me.optHRU.TabStop = True
        Me.optHRU.Text = "Dominant HRU"
        Me.optHRU.UseVisualStyleBackColor = True
        '
        'optDominant
        '
        Me.optDominant.Enabled = False
        Me.optDominant.Location = New System.Drawing.Point(16, 18)
        Me.optDominant.Name = "optDominant"
        Me.optDominant.Size = New System.Drawing.Size(222, 22)
        Me.optDominant.TabIndex = 0
        Me.optDominant.Text = "Dominant Land Use, Soils, Slope"
        '
        'optPerc
        '
        Me.optPerc.Checked = True
        Me.optPerc.Location = New System.Drawing.Point(16, 66)
        Me.optPerc.Name = "optPerc"
        Me.optPerc.Size = New System.Drawing.Size(200, 16)
        Me.optPerc.TabIndex = 1
        Me.optPerc.TabStop = True
        Me.optPerc.Text = "Multiple Hydrologic Response Unit"
        '
        'grpLu
        '
        Me.grpLu.Controls.Add(Me.lblArea1)
        Me.grpLu.Controls.Add(Me.lblLuMax)
        Me.grpLu.Controls.Add(Me.lblLuMin)
        Me.grpLu.Controls.Add(Me.slLU)
        Me.grpLu.Controls.Add(Me.txtLUvalue)
        Me.grpLu.Location = New System.Drawing.Point(16, 105)
        Me.grpLu.Name = "grpLu"
        Me.grpLu.Size = New System.Drawing.Size(354, 104)
        Me.grpLu.TabIndex = 2
        Me.grpLu.TabStop = False
        Me.grpLu.Text = "Land use percentage (%) over subbasin area"
        '
        'lblArea1
        '
        Me.lblArea1.Location = New System.Drawing.Point(175, 29)
        Me.lblArea1.Name = "lblArea1"
        Me.lblArea1.Size = New System.Drawing.Size(69, 16)
        Me.lblArea1.TabIndex = 4
        Me.lblArea1.Text = "%"
        '
        'lblLuMax
        '
        Me.lblLuMax.Location = New System.Drawing.Point(308, 88)
        Me.lblLuMax.Name = "lblLuMax"
        Me.lblLuMax.Size = New System.Drawing.Size(40, 16)
        Me.lblLuMax.TabIndex = 3
        Me.lblLuMax.Text = "100"
        '
        'lblLuMin
        '
        Me.lblLuMin.Location = New System.Drawing.Point(16, 85)
        Me.lblLuMin.Name = "lblLuMin"
        Me.lblLuMin.Size = New System.Drawing.Size(16, 16)
        Me.lblLuMin.TabIndex = 2
        Me.lblLuMin.Text = "0"
        '
        'slLU
        '
        Me.slLU.Location = New System.Drawing.Point(8, 53)
        Me.slLU.Maximum = 100
        Me.slLU.Name = "slLU"
        Me.slLU.Size = New System.Drawing.Size(328, 45)
        Me.slLU.TabIndex = 1
        Me.slLU.TickFrequency = 5
        '
        'txtLUvalue
        '
        Me.txtLUvalue.Location = New System.Drawing.Point(119, 29)
        Me.txtLUvalue.Name = "txtLUvalue"
        Me.txtLUvalue.Size = New System.Drawing.Size(56, 20)
        Me.txtLUvalue.TabIndex = 0
        Me.txtLUvalue.Text = "0"
        '
        'grpThreshold
        '
        Me.grpThreshold.Controls.Add(Me.optArea)
        Me.grpThreshold.Controls.Add(Me.optPct)
        Me.grpThreshold.Location = New System.Drawing.Point(266, 10)
        Me.grpThreshold.Name = "grpThreshold"
        Me.grpThreshold.Size = New System.Drawing.Size(104, 87)
        Me.grpThreshold.TabIndex = 7
        Me.grpThreshold.TabStop = False
        Me.grpThreshold.Text = "Threshold"
        '
        'optArea
        '
        Me.optArea.Enabled = False
        Me.optArea.Location = New System.Drawing.Point(6, 41)
        Me.optArea.Name = "optArea"
        Me.optArea.Size = New System.Drawing.Size(48, 16)
        Me.optArea.TabIndex = 3
        Me.optArea.Text = "Area"
        '
        'optPct
        '
        Me.optPct.Checked = True
        Me.optPct.Location = New System.Drawing.Point(6, 19)
        Me.optPct.Name = "optPct"
        Me.optPct.Size = New System.Drawing.Size(80, 16)
        Me.optPct.TabIndex = 2
        Me.optPct.TabStop = True
        Me.optPct.Text = "Percentage"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpThresh)
        Me.TabControl1.Controls.Add(Me.tpSplit)
        Me.TabControl1.Location = New System.Drawing.Point(0, 11)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(388, 521)
        Me.TabControl1.TabIndex = 11
        '
        'cmdCreateHRUs
        '
        Me.cmdCreateHRUs.Location = New System.Drawing.Point(201, 540)
        Me.cmdCreateHRUs.Name = "cmdCreateHRUs"
        Me.cmdCreateHRUs.Size = New System.Drawing.Size(86, 29)
        Me.cmdCreateHRUs.TabIndex = 12
        Me.cmdCreateHRUs.Text = "Create HRUs"
        Me.cmdCreateHRUs.UseVisualStyleBackColor = True
        '
        'cmdCancelCreation
        '
        Me.cmdCancelCreation.Location = New System.Drawing.Point(298, 540)
        Me.cmdCancelCreation.Name = "cmdCancelCreation"
        Me.cmdCancelCreation.Size = New System.Drawing.Size(86, 29)
        Me.cmdCancelCreation.TabIndex = 13
        Me.cmdCancelCreation.Text = "Cancel"
        Me.cmdCancelCreation.UseVisualStyleBackColor = True
        '
        'frmHRUs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(390, 578)
        Me.Controls.Add(Me.cmdCancelCreation)
        Me.Controls.Add(Me.cmdCreateHRUs)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHRUs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HRUs"
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.tpSplit.ResumeLayout(False)
        Me.grpExempt.ResumeLayout(False)
        Me.grpSplits.ResumeLayout(False)
        CType(Me.dgLuSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpThresh.ResumeLayout(False)
        Me.grpSoils.ResumeLayout(False)
        Me.grpSoils.PerformLayout()
        CType(Me.slLS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlope.ResumeLayout(False)
        Me.grpSlope.PerformLayout()
        CType(Me.slSlp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpLu.ResumeLayout(False)
        Me.grpLu.PerformLayout()
        CType(Me.slLU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpThreshold.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Percent As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents SubLu As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Landuse As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents tpSplit As System.Windows.Forms.TabPage
    Friend WithEvents grpExempt As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDelExempt As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lstExempt As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboAddExempt As System.Windows.Forms.ComboBox
    Friend WithEvents grpSplits As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDelSubLu As System.Windows.Forms.Button
    Friend WithEvents cmdRmvLu As System.Windows.Forms.Button
    Friend WithEvents cmdAddSubLu As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboEditLu As System.Windows.Forms.ComboBox
    Friend WithEvents cboNewLu As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgLuSplit As System.Windows.Forms.DataGrid
    Friend WithEvents SplitLu As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents tpThresh As System.Windows.Forms.TabPage
    Friend WithEvents grpSoils As System.Windows.Forms.GroupBox
    Friend WithEvents lblArea2 As System.Windows.Forms.Label
    Friend WithEvents lblSoilMax As System.Windows.Forms.Label
    Friend WithEvents lblSoilMin As System.Windows.Forms.Label
    Friend WithEvents slLS As System.Windows.Forms.TrackBar
    Friend WithEvents txtSoilValue As System.Windows.Forms.TextBox
    Friend WithEvents grpSlope As System.Windows.Forms.GroupBox
    Friend WithEvents lblArea3 As System.Windows.Forms.Label
    Friend WithEvents lblSlpMax As System.Windows.Forms.Label
    Friend WithEvents lblSlpMin As System.Windows.Forms.Label
    Friend WithEvents slSlp As System.Windows.Forms.TrackBar
    Friend WithEvents txtSlpValue As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optDominant As System.Windows.Forms.RadioButton
    Friend WithEvents optPerc As System.Windows.Forms.RadioButton
    Friend WithEvents grpLu As System.Windows.Forms.GroupBox
    Friend WithEvents lblArea1 As System.Windows.Forms.Label
    Friend WithEvents lblLuMax As System.Windows.Forms.Label
    Friend WithEvents lblLuMin As System.Windows.Forms.Label
    Friend WithEvents slLU As System.Windows.Forms.TrackBar
    Friend WithEvents txtLUvalue As System.Windows.Forms.TextBox
    Friend WithEvents grpThreshold As System.Windows.Forms.GroupBox
    Friend WithEvents optArea As System.Windows.Forms.RadioButton
    Friend WithEvents optPct As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents optHRU As System.Windows.Forms.RadioButton
    Friend WithEvents cmdCreateHRUs As System.Windows.Forms.Button
    Friend WithEvents cmdCancelCreation As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
