Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Router_Viewtoolbar))
		Me.Layer1 = New System.Windows.Forms.CheckBox
		Me.Layer15 = New System.Windows.Forms.CheckBox
		Me.Layer16 = New System.Windows.Forms.CheckBox
		Me.Layer17 = New System.Windows.Forms.CheckBox
		Me.Layer18 = New System.Windows.Forms.CheckBox
		Me.Layer5 = New System.Windows.Forms.CheckBox
		Me.Layer7 = New System.Windows.Forms.CheckBox
		Me.layer4 = New System.Windows.Forms.CheckBox
		Me.Layer8 = New System.Windows.Forms.CheckBox
		Me.Layer10 = New System.Windows.Forms.CheckBox
		Me.Layer11 = New System.Windows.Forms.CheckBox
		Me.Layer12 = New System.Windows.Forms.CheckBox
		Me.Layer13 = New System.Windows.Forms.CheckBox
		Me.Layer14 = New System.Windows.Forms.CheckBox
		Me.Layer9 = New System.Windows.Forms.CheckBox
		Me.Layer6 = New System.Windows.Forms.CheckBox
		Me.Layer2 = New System.Windows.Forms.CheckBox
		Me.Layer3 = New System.Windows.Forms.CheckBox
		Me.MainMenu1 = New System.Windows.Forms.MainMenu
		Me.checkCY = New System.Windows.Forms.CheckBox
		Me.checkMT = New System.Windows.Forms.CheckBox
		Me.checkPB = New System.Windows.Forms.CheckBox
		Me.checkPT = New System.Windows.Forms.CheckBox
		Me.checkDD = New System.Windows.Forms.CheckBox
		Me.check3d = New System.Windows.Forms.CheckBox
		Me.checkST = New System.Windows.Forms.CheckBox
		Me.checkAT = New System.Windows.Forms.CheckBox
		Me.checkMB = New System.Windows.Forms.CheckBox
		Me.checkSB = New System.Windows.Forms.CheckBox
		Me.checkAB = New System.Windows.Forms.CheckBox
		Me.layer19_2 = New System.Windows.Forms.CheckBox
		Me.Label2_CY = New System.Windows.Forms.Label
		Me.Label2_MT = New System.Windows.Forms.Label
		Me.Label2_PB = New System.Windows.Forms.Label
		Me.Label2_PT = New System.Windows.Forms.Label
		Me.Label2_DD = New System.Windows.Forms.Label
		Me.Label2_3D = New System.Windows.Forms.Label
		Me.Label2_ST = New System.Windows.Forms.Label
		Me.Label2_AT = New System.Windows.Forms.Label
		Me.Label2_MB = New System.Windows.Forms.Label
		Me.Label2_SB = New System.Windows.Forms.Label
		Me.Label2_AB = New System.Windows.Forms.Label
		Me.Allbutton = New System.Windows.Forms.Button
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.select_L19 = New System.Windows.Forms.Button
		Me.layer19 = New System.Windows.Forms.CheckBox
		Me.select_L1 = New System.Windows.Forms.Button
		Me.select_L2 = New System.Windows.Forms.Button
		Me.select_L3 = New System.Windows.Forms.Button
		Me.select_L4 = New System.Windows.Forms.Button
		Me.select_L18 = New System.Windows.Forms.Button
		Me.select_L17 = New System.Windows.Forms.Button
		Me.select_L16 = New System.Windows.Forms.Button
		Me.select_L15 = New System.Windows.Forms.Button
		Me.select_L14 = New System.Windows.Forms.Button
		Me.select_L13 = New System.Windows.Forms.Button
		Me.select_L12 = New System.Windows.Forms.Button
		Me.select_L11 = New System.Windows.Forms.Button
		Me.select_L10 = New System.Windows.Forms.Button
		Me.select_L9 = New System.Windows.Forms.Button
		Me.select_L8 = New System.Windows.Forms.Button
		Me.select_L7 = New System.Windows.Forms.Button
		Me.select_L6 = New System.Windows.Forms.Button
		Me.select_L5 = New System.Windows.Forms.Button
		Me.CheckBox14 = New System.Windows.Forms.CheckBox
		Me.select_L19_2 = New System.Windows.Forms.Button
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.Nonebutton = New System.Windows.Forms.Button
		Me.yesswitch = New System.Windows.Forms.RadioButton
		Me.NOswitch = New System.Windows.Forms.RadioButton
		Me.Custom_A = New System.Windows.Forms.Button
		Me.Custom_B = New System.Windows.Forms.Button
		Me.Custom_C = New System.Windows.Forms.Button
		Me.Custom_D = New System.Windows.Forms.Button
		Me.Layoutswitch = New System.Windows.Forms.RadioButton
		Me.Routerswitch = New System.Windows.Forms.RadioButton
		Me.Button1 = New System.Windows.Forms.Button
		Me.Button2 = New System.Windows.Forms.Button
		Me.Button3 = New System.Windows.Forms.Button
		Me.Net_select = New System.Windows.Forms.Button
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.Title_label = New System.Windows.Forms.Label
		Me.Mail_link = New System.Windows.Forms.LinkLabel
		Me.Panel3 = New System.Windows.Forms.Panel
		Me.CheckBox5 = New System.Windows.Forms.CheckBox
		Me.CheckBox_bottom = New System.Windows.Forms.CheckBox
		Me.CheckBox_top = New System.Windows.Forms.CheckBox
		Me.CheckBox_keepouts = New System.Windows.Forms.CheckBox
		Me.CheckBox_attributes = New System.Windows.Forms.CheckBox
		Me.CheckBox_type = New System.Windows.Forms.CheckBox
		Me.CheckBox_refdes = New System.Windows.Forms.CheckBox
		Me.CheckBox_Errors = New System.Windows.Forms.CheckBox
		Me.CheckBox_Copper = New System.Windows.Forms.CheckBox
		Me.CheckBox_Text = New System.Windows.Forms.CheckBox
		Me.CheckBox_Lines = New System.Windows.Forms.CheckBox
		Me.CheckBox_Vias = New System.Windows.Forms.CheckBox
		Me.CheckBox_Traces = New System.Windows.Forms.CheckBox
		Me.CheckBox_Pads = New System.Windows.Forms.CheckBox
		Me.Toggle1_button = New System.Windows.Forms.Button
		Me.Toggle2_button = New System.Windows.Forms.Button
		Me.Panel4 = New System.Windows.Forms.Panel
		Me.Layer_def = New System.Windows.Forms.Button
		Me.Preferences = New System.Windows.Forms.Button
		Me.Find = New System.Windows.Forms.Button
		Me.View_colors = New System.Windows.Forms.Button
		Me.Verify_design = New System.Windows.Forms.Button
		Me.Display_colors = New System.Windows.Forms.Button
		Me.Pour_manager = New System.Windows.Forms.Button
		Me.Units_toggle = New System.Windows.Forms.ComboBox
		Me.Design_Rules = New System.Windows.Forms.Button
		Me.Panel5 = New System.Windows.Forms.Panel
		Me.DRILL_END_1A = New System.Windows.Forms.ComboBox
		Me.DRILL_START_1A = New System.Windows.Forms.ComboBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Offset1a_D_Y = New System.Windows.Forms.TextBox
		Me.Offset1a_D_X = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Offset1a_H_Y = New System.Windows.Forms.TextBox
		Me.Offset1a_H_X = New System.Windows.Forms.TextBox
		Me.Fanout1_TL = New System.Windows.Forms.Button
		Me.Fanout1_T = New System.Windows.Forms.Button
		Me.Fanout1_TR = New System.Windows.Forms.Button
		Me.Fanout1_L = New System.Windows.Forms.Button
		Me.Fanout1_R = New System.Windows.Forms.Button
		Me.Fanout1_BR = New System.Windows.Forms.Button
		Me.Fanout1_B = New System.Windows.Forms.Button
		Me.Fanout1_BL = New System.Windows.Forms.Button
		Me.Panel6 = New System.Windows.Forms.Panel
		Me.Add1 = New System.Windows.Forms.PictureBox
		Me.Add5 = New System.Windows.Forms.PictureBox
		Me.Add2 = New System.Windows.Forms.PictureBox
		Me.Add6 = New System.Windows.Forms.PictureBox
		Me.Add3 = New System.Windows.Forms.PictureBox
		Me.Add7 = New System.Windows.Forms.PictureBox
		Me.Add4 = New System.Windows.Forms.PictureBox
		Me.add8 = New System.Windows.Forms.PictureBox
		Me.Panel_19_36 = New System.Windows.Forms.Panel
		Me.select_L20 = New System.Windows.Forms.Button
		Me.select_L21 = New System.Windows.Forms.Button
		Me.select_L22 = New System.Windows.Forms.Button
		Me.select_L36 = New System.Windows.Forms.Button
		Me.select_L35 = New System.Windows.Forms.Button
		Me.select_L34 = New System.Windows.Forms.Button
		Me.select_L33 = New System.Windows.Forms.Button
		Me.select_L32 = New System.Windows.Forms.Button
		Me.select_L31 = New System.Windows.Forms.Button
		Me.select_L30 = New System.Windows.Forms.Button
		Me.select_L29 = New System.Windows.Forms.Button
		Me.select_L28 = New System.Windows.Forms.Button
		Me.select_L27 = New System.Windows.Forms.Button
		Me.select_L26 = New System.Windows.Forms.Button
		Me.select_L25 = New System.Windows.Forms.Button
		Me.select_L24 = New System.Windows.Forms.Button
		Me.select_L23 = New System.Windows.Forms.Button
		Me.layer20 = New System.Windows.Forms.CheckBox
		Me.layer28 = New System.Windows.Forms.CheckBox
		Me.layer29 = New System.Windows.Forms.CheckBox
		Me.layer30 = New System.Windows.Forms.CheckBox
		Me.layer31 = New System.Windows.Forms.CheckBox
		Me.layer32 = New System.Windows.Forms.CheckBox
		Me.layer27 = New System.Windows.Forms.CheckBox
		Me.layer26 = New System.Windows.Forms.CheckBox
		Me.layer24 = New System.Windows.Forms.CheckBox
		Me.layer21 = New System.Windows.Forms.CheckBox
		Me.layer25 = New System.Windows.Forms.CheckBox
		Me.layer23 = New System.Windows.Forms.CheckBox
		Me.layer33 = New System.Windows.Forms.CheckBox
		Me.layer34 = New System.Windows.Forms.CheckBox
		Me.layer35 = New System.Windows.Forms.CheckBox
		Me.layer36 = New System.Windows.Forms.CheckBox
		Me.layer22 = New System.Windows.Forms.CheckBox
		Me.Elect_layer_count_toggle = New System.Windows.Forms.Button
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me.Panel4.SuspendLayout()
		Me.Panel5.SuspendLayout()
		Me.Panel6.SuspendLayout()
		Me.Panel_19_36.SuspendLayout()
		Me.SuspendLayout()
		'
		'Layer1
		'
		Me.Layer1.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer1.ForeColor = System.Drawing.Color.Black
		Me.Layer1.Location = New System.Drawing.Point(0, 16)
		Me.Layer1.Name = "Layer1"
		Me.Layer1.Size = New System.Drawing.Size(16, 16)
		Me.Layer1.TabIndex = 0
		Me.Layer1.Text = "Layer 1"
		'
		'Layer15
		'
		Me.Layer15.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer15.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer15.ForeColor = System.Drawing.Color.Black
		Me.Layer15.Location = New System.Drawing.Point(224, 16)
		Me.Layer15.Name = "Layer15"
		Me.Layer15.Size = New System.Drawing.Size(16, 16)
		Me.Layer15.TabIndex = 28
		Me.Layer15.Text = "Layer 15"
		'
		'Layer16
		'
		Me.Layer16.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer16.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer16.ForeColor = System.Drawing.Color.Black
		Me.Layer16.Location = New System.Drawing.Point(240, 16)
		Me.Layer16.Name = "Layer16"
		Me.Layer16.Size = New System.Drawing.Size(16, 16)
		Me.Layer16.TabIndex = 30
		Me.Layer16.Text = "Layer 16"
		'
		'Layer17
		'
		Me.Layer17.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer17.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer17.ForeColor = System.Drawing.Color.Black
		Me.Layer17.Location = New System.Drawing.Point(256, 16)
		Me.Layer17.Name = "Layer17"
		Me.Layer17.Size = New System.Drawing.Size(16, 16)
		Me.Layer17.TabIndex = 32
		Me.Layer17.Text = "Layer 17"
		'
		'Layer18
		'
		Me.Layer18.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer18.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer18.ForeColor = System.Drawing.Color.Black
		Me.Layer18.Location = New System.Drawing.Point(272, 16)
		Me.Layer18.Name = "Layer18"
		Me.Layer18.Size = New System.Drawing.Size(16, 16)
		Me.Layer18.TabIndex = 34
		Me.Layer18.Text = "Layer 18"
		'
		'Layer5
		'
		Me.Layer5.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer5.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer5.ForeColor = System.Drawing.Color.Black
		Me.Layer5.Location = New System.Drawing.Point(64, 16)
		Me.Layer5.Name = "Layer5"
		Me.Layer5.Size = New System.Drawing.Size(16, 16)
		Me.Layer5.TabIndex = 8
		Me.Layer5.Text = "Layer 5"
		'
		'Layer7
		'
		Me.Layer7.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer7.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer7.ForeColor = System.Drawing.Color.Black
		Me.Layer7.Location = New System.Drawing.Point(96, 16)
		Me.Layer7.Name = "Layer7"
		Me.Layer7.Size = New System.Drawing.Size(16, 16)
		Me.Layer7.TabIndex = 12
		Me.Layer7.Text = "Layer 7"
		'
		'layer4
		'
		Me.layer4.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer4.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer4.ForeColor = System.Drawing.Color.Black
		Me.layer4.Location = New System.Drawing.Point(48, 16)
		Me.layer4.Name = "layer4"
		Me.layer4.Size = New System.Drawing.Size(16, 16)
		Me.layer4.TabIndex = 6
		Me.layer4.Text = "Layer  4"
		'
		'Layer8
		'
		Me.Layer8.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer8.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer8.ForeColor = System.Drawing.Color.Black
		Me.Layer8.Location = New System.Drawing.Point(112, 16)
		Me.Layer8.Name = "Layer8"
		Me.Layer8.Size = New System.Drawing.Size(16, 16)
		Me.Layer8.TabIndex = 14
		Me.Layer8.Text = "Layer 8"
		'
		'Layer10
		'
		Me.Layer10.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer10.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer10.ForeColor = System.Drawing.Color.Black
		Me.Layer10.Location = New System.Drawing.Point(144, 16)
		Me.Layer10.Name = "Layer10"
		Me.Layer10.Size = New System.Drawing.Size(16, 16)
		Me.Layer10.TabIndex = 18
		Me.Layer10.Text = "Layer 10"
		'
		'Layer11
		'
		Me.Layer11.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer11.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer11.ForeColor = System.Drawing.Color.Black
		Me.Layer11.Location = New System.Drawing.Point(160, 16)
		Me.Layer11.Name = "Layer11"
		Me.Layer11.Size = New System.Drawing.Size(16, 16)
		Me.Layer11.TabIndex = 20
		Me.Layer11.Text = "Layer 11"
		'
		'Layer12
		'
		Me.Layer12.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer12.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer12.ForeColor = System.Drawing.Color.Black
		Me.Layer12.Location = New System.Drawing.Point(176, 16)
		Me.Layer12.Name = "Layer12"
		Me.Layer12.Size = New System.Drawing.Size(16, 16)
		Me.Layer12.TabIndex = 22
		Me.Layer12.Text = "Layer 12"
		'
		'Layer13
		'
		Me.Layer13.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer13.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer13.ForeColor = System.Drawing.Color.Black
		Me.Layer13.Location = New System.Drawing.Point(192, 16)
		Me.Layer13.Name = "Layer13"
		Me.Layer13.Size = New System.Drawing.Size(16, 16)
		Me.Layer13.TabIndex = 24
		Me.Layer13.Text = "Layer 13"
		'
		'Layer14
		'
		Me.Layer14.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer14.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer14.ForeColor = System.Drawing.Color.Black
		Me.Layer14.Location = New System.Drawing.Point(208, 16)
		Me.Layer14.Name = "Layer14"
		Me.Layer14.Size = New System.Drawing.Size(16, 16)
		Me.Layer14.TabIndex = 26
		Me.Layer14.Text = "Layer 14"
		'
		'Layer9
		'
		Me.Layer9.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer9.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer9.ForeColor = System.Drawing.Color.Black
		Me.Layer9.Location = New System.Drawing.Point(128, 16)
		Me.Layer9.Name = "Layer9"
		Me.Layer9.Size = New System.Drawing.Size(16, 16)
		Me.Layer9.TabIndex = 16
		Me.Layer9.Text = "Layer 9"
		'
		'Layer6
		'
		Me.Layer6.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer6.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer6.ForeColor = System.Drawing.Color.Black
		Me.Layer6.Location = New System.Drawing.Point(80, 16)
		Me.Layer6.Name = "Layer6"
		Me.Layer6.Size = New System.Drawing.Size(16, 16)
		Me.Layer6.TabIndex = 10
		Me.Layer6.Text = "Layer 6"
		'
		'Layer2
		'
		Me.Layer2.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer2.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer2.ForeColor = System.Drawing.Color.Black
		Me.Layer2.Location = New System.Drawing.Point(16, 16)
		Me.Layer2.Name = "Layer2"
		Me.Layer2.Size = New System.Drawing.Size(16, 16)
		Me.Layer2.TabIndex = 2
		Me.Layer2.Text = "Layer 2"
		'
		'Layer3
		'
		Me.Layer3.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Layer3.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Layer3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layer3.ForeColor = System.Drawing.Color.Black
		Me.Layer3.Location = New System.Drawing.Point(32, 16)
		Me.Layer3.Name = "Layer3"
		Me.Layer3.Size = New System.Drawing.Size(16, 16)
		Me.Layer3.TabIndex = 4
		Me.Layer3.Text = "Layer 3"
		'
		'checkCY
		'
		Me.checkCY.BackColor = System.Drawing.Color.LightSkyBlue
		Me.checkCY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.checkCY.Location = New System.Drawing.Point(0, 0)
		Me.checkCY.Name = "checkCY"
		Me.checkCY.Size = New System.Drawing.Size(16, 16)
		Me.checkCY.TabIndex = 39
		Me.checkCY.Text = "Courtyard"
		'
		'checkMT
		'
		Me.checkMT.BackColor = System.Drawing.Color.LightSkyBlue
		Me.checkMT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.checkMT.Location = New System.Drawing.Point(96, 0)
		Me.checkMT.Name = "checkMT"
		Me.checkMT.Size = New System.Drawing.Size(16, 16)
		Me.checkMT.TabIndex = 41
		Me.checkMT.Text = "Soldermask Top"
		'
		'checkPB
		'
		Me.checkPB.BackColor = System.Drawing.Color.LightSkyBlue
		Me.checkPB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.checkPB.Location = New System.Drawing.Point(128, 16)
		Me.checkPB.Name = "checkPB"
		Me.checkPB.Size = New System.Drawing.Size(16, 16)
		Me.checkPB.TabIndex = 43
		Me.checkPB.Text = "Pastemask BOT"
		'
		'checkPT
		'
		Me.checkPT.BackColor = System.Drawing.Color.LightSkyBlue
		Me.checkPT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.checkPT.Location = New System.Drawing.Point(128, 0)
		Me.checkPT.Name = "checkPT"
		Me.checkPT.Size = New System.Drawing.Size(16, 16)
		Me.checkPT.TabIndex = 45
		Me.checkPT.Text = "Pastemask TOP"
		'
		'checkDD
		'
		Me.checkDD.BackColor = System.Drawing.Color.LightSkyBlue
		Me.checkDD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.checkDD.Location = New System.Drawing.Point(160, 0)
		Me.checkDD.Name = "checkDD"
		Me.checkDD.Size = New System.Drawing.Size(16, 16)
		Me.checkDD.TabIndex = 47
		Me.checkDD.Text = "Drill Drawing"
		'
		'check3d
		'
		Me.check3d.BackColor = System.Drawing.Color.LightSkyBlue
		Me.check3d.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.check3d.Location = New System.Drawing.Point(0, 16)
		Me.check3d.Name = "check3d"
		Me.check3d.Size = New System.Drawing.Size(16, 16)
		Me.check3d.TabIndex = 49
		Me.check3d.Text = "3d Outline"
		'
		'checkST
		'
		Me.checkST.BackColor = System.Drawing.Color.LightSkyBlue
		Me.checkST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.checkST.Location = New System.Drawing.Point(32, 0)
		Me.checkST.Name = "checkST"
		Me.checkST.Size = New System.Drawing.Size(16, 16)
		Me.checkST.TabIndex = 51
		Me.checkST.Text = "Silkscreen TOP"
		'
		'checkAT
		'
		Me.checkAT.BackColor = System.Drawing.Color.LightSkyBlue
		Me.checkAT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.checkAT.Location = New System.Drawing.Point(64, 0)
		Me.checkAT.Name = "checkAT"
		Me.checkAT.Size = New System.Drawing.Size(16, 16)
		Me.checkAT.TabIndex = 53
		Me.checkAT.Text = "Assy TOP"
		'
		'checkMB
		'
		Me.checkMB.BackColor = System.Drawing.Color.LightSkyBlue
		Me.checkMB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.checkMB.Location = New System.Drawing.Point(96, 16)
		Me.checkMB.Name = "checkMB"
		Me.checkMB.Size = New System.Drawing.Size(16, 16)
		Me.checkMB.TabIndex = 55
		Me.checkMB.Text = "Soldermask BOT"
		'
		'checkSB
		'
		Me.checkSB.BackColor = System.Drawing.Color.LightSkyBlue
		Me.checkSB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.checkSB.Location = New System.Drawing.Point(32, 16)
		Me.checkSB.Name = "checkSB"
		Me.checkSB.Size = New System.Drawing.Size(16, 16)
		Me.checkSB.TabIndex = 57
		Me.checkSB.Text = "Silkscreen BOT"
		'
		'checkAB
		'
		Me.checkAB.BackColor = System.Drawing.Color.LightSkyBlue
		Me.checkAB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.checkAB.Location = New System.Drawing.Point(64, 16)
		Me.checkAB.Name = "checkAB"
		Me.checkAB.Size = New System.Drawing.Size(16, 16)
		Me.checkAB.TabIndex = 59
		Me.checkAB.Text = "Assy BOT"
		'
		'layer19_2
		'
		Me.layer19_2.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer19_2.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer19_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer19_2.ForeColor = System.Drawing.Color.Black
		Me.layer19_2.Location = New System.Drawing.Point(0, 16)
		Me.layer19_2.Name = "layer19_2"
		Me.layer19_2.Size = New System.Drawing.Size(16, 16)
		Me.layer19_2.TabIndex = 60
		Me.layer19_2.Text = "Layer 19"
		'
		'Label2_CY
		'
		Me.Label2_CY.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_CY.Location = New System.Drawing.Point(16, 0)
		Me.Label2_CY.Name = "Label2_CY"
		Me.Label2_CY.Size = New System.Drawing.Size(16, 16)
		Me.Label2_CY.TabIndex = 80
		Me.Label2_CY.Text = "CY"
		Me.Label2_CY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2_MT
		'
		Me.Label2_MT.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_MT.Location = New System.Drawing.Point(112, 0)
		Me.Label2_MT.Name = "Label2_MT"
		Me.Label2_MT.Size = New System.Drawing.Size(16, 16)
		Me.Label2_MT.TabIndex = 81
		Me.Label2_MT.Text = "MT"
		Me.Label2_MT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2_PB
		'
		Me.Label2_PB.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_PB.Location = New System.Drawing.Point(144, 16)
		Me.Label2_PB.Name = "Label2_PB"
		Me.Label2_PB.Size = New System.Drawing.Size(16, 16)
		Me.Label2_PB.TabIndex = 82
		Me.Label2_PB.Text = "PB"
		Me.Label2_PB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2_PT
		'
		Me.Label2_PT.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_PT.Location = New System.Drawing.Point(144, 0)
		Me.Label2_PT.Name = "Label2_PT"
		Me.Label2_PT.Size = New System.Drawing.Size(16, 16)
		Me.Label2_PT.TabIndex = 83
		Me.Label2_PT.Text = "PT"
		Me.Label2_PT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2_DD
		'
		Me.Label2_DD.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_DD.Location = New System.Drawing.Point(176, 0)
		Me.Label2_DD.Name = "Label2_DD"
		Me.Label2_DD.Size = New System.Drawing.Size(16, 16)
		Me.Label2_DD.TabIndex = 84
		Me.Label2_DD.Text = "DD"
		Me.Label2_DD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label2_3D
		'
		Me.Label2_3D.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_3D.Location = New System.Drawing.Point(16, 16)
		Me.Label2_3D.Name = "Label2_3D"
		Me.Label2_3D.Size = New System.Drawing.Size(16, 16)
		Me.Label2_3D.TabIndex = 85
		Me.Label2_3D.Text = "3d"
		Me.Label2_3D.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2_ST
		'
		Me.Label2_ST.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_ST.Location = New System.Drawing.Point(48, 0)
		Me.Label2_ST.Name = "Label2_ST"
		Me.Label2_ST.Size = New System.Drawing.Size(16, 16)
		Me.Label2_ST.TabIndex = 86
		Me.Label2_ST.Text = "ST"
		Me.Label2_ST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2_AT
		'
		Me.Label2_AT.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_AT.Location = New System.Drawing.Point(80, 0)
		Me.Label2_AT.Name = "Label2_AT"
		Me.Label2_AT.Size = New System.Drawing.Size(16, 16)
		Me.Label2_AT.TabIndex = 87
		Me.Label2_AT.Text = "AT"
		Me.Label2_AT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2_MB
		'
		Me.Label2_MB.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_MB.Location = New System.Drawing.Point(112, 16)
		Me.Label2_MB.Name = "Label2_MB"
		Me.Label2_MB.Size = New System.Drawing.Size(16, 16)
		Me.Label2_MB.TabIndex = 88
		Me.Label2_MB.Text = "MB"
		Me.Label2_MB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2_SB
		'
		Me.Label2_SB.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_SB.Location = New System.Drawing.Point(48, 16)
		Me.Label2_SB.Name = "Label2_SB"
		Me.Label2_SB.Size = New System.Drawing.Size(16, 16)
		Me.Label2_SB.TabIndex = 89
		Me.Label2_SB.Text = "SB"
		Me.Label2_SB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2_AB
		'
		Me.Label2_AB.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2_AB.Location = New System.Drawing.Point(80, 16)
		Me.Label2_AB.Name = "Label2_AB"
		Me.Label2_AB.Size = New System.Drawing.Size(16, 16)
		Me.Label2_AB.TabIndex = 90
		Me.Label2_AB.Text = "AB"
		Me.Label2_AB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Allbutton
		'
		Me.Allbutton.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Allbutton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Allbutton.Location = New System.Drawing.Point(0, 40)
		Me.Allbutton.Name = "Allbutton"
		Me.Allbutton.Size = New System.Drawing.Size(32, 16)
		Me.Allbutton.TabIndex = 91
		Me.Allbutton.Text = "all"
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel1.Controls.Add(Me.select_L19)
		Me.Panel1.Controls.Add(Me.layer19)
		Me.Panel1.Controls.Add(Me.select_L1)
		Me.Panel1.Controls.Add(Me.select_L2)
		Me.Panel1.Controls.Add(Me.select_L3)
		Me.Panel1.Controls.Add(Me.select_L4)
		Me.Panel1.Controls.Add(Me.select_L18)
		Me.Panel1.Controls.Add(Me.select_L17)
		Me.Panel1.Controls.Add(Me.select_L16)
		Me.Panel1.Controls.Add(Me.select_L15)
		Me.Panel1.Controls.Add(Me.select_L14)
		Me.Panel1.Controls.Add(Me.select_L13)
		Me.Panel1.Controls.Add(Me.select_L12)
		Me.Panel1.Controls.Add(Me.select_L11)
		Me.Panel1.Controls.Add(Me.select_L10)
		Me.Panel1.Controls.Add(Me.select_L9)
		Me.Panel1.Controls.Add(Me.select_L8)
		Me.Panel1.Controls.Add(Me.select_L7)
		Me.Panel1.Controls.Add(Me.select_L6)
		Me.Panel1.Controls.Add(Me.select_L5)
		Me.Panel1.Controls.Add(Me.Layer2)
		Me.Panel1.Controls.Add(Me.Layer1)
		Me.Panel1.Controls.Add(Me.Layer10)
		Me.Panel1.Controls.Add(Me.Layer11)
		Me.Panel1.Controls.Add(Me.Layer12)
		Me.Panel1.Controls.Add(Me.Layer13)
		Me.Panel1.Controls.Add(Me.Layer14)
		Me.Panel1.Controls.Add(Me.Layer9)
		Me.Panel1.Controls.Add(Me.Layer8)
		Me.Panel1.Controls.Add(Me.Layer6)
		Me.Panel1.Controls.Add(Me.Layer3)
		Me.Panel1.Controls.Add(Me.Layer7)
		Me.Panel1.Controls.Add(Me.Layer5)
		Me.Panel1.Controls.Add(Me.Layer15)
		Me.Panel1.Controls.Add(Me.Layer16)
		Me.Panel1.Controls.Add(Me.Layer17)
		Me.Panel1.Controls.Add(Me.Layer18)
		Me.Panel1.Controls.Add(Me.layer4)
		Me.Panel1.Controls.Add(Me.CheckBox14)
		Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(312, 40)
		Me.Panel1.TabIndex = 92
		'
		'select_L19
		'
		Me.select_L19.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L19.ForeColor = System.Drawing.Color.Black
		Me.select_L19.Image = CType(resources.GetObject("select_L19.Image"), System.Drawing.Image)
		Me.select_L19.Location = New System.Drawing.Point(288, 0)
		Me.select_L19.Name = "select_L19"
		Me.select_L19.Size = New System.Drawing.Size(16, 16)
		Me.select_L19.TabIndex = 81
		'
		'layer19
		'
		Me.layer19.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer19.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer19.ForeColor = System.Drawing.Color.Black
		Me.layer19.Location = New System.Drawing.Point(288, 16)
		Me.layer19.Name = "layer19"
		Me.layer19.Size = New System.Drawing.Size(16, 16)
		Me.layer19.TabIndex = 80
		Me.layer19.Text = "Layer 19"
		'
		'select_L1
		'
		Me.select_L1.BackColor = System.Drawing.Color.LightGray
		Me.select_L1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L1.ForeColor = System.Drawing.Color.Black
		Me.select_L1.Location = New System.Drawing.Point(0, 0)
		Me.select_L1.Name = "select_L1"
		Me.select_L1.Size = New System.Drawing.Size(16, 16)
		Me.select_L1.TabIndex = 79
		Me.select_L1.Text = "1"
		'
		'select_L2
		'
		Me.select_L2.BackColor = System.Drawing.Color.LightGray
		Me.select_L2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L2.ForeColor = System.Drawing.Color.Black
		Me.select_L2.Location = New System.Drawing.Point(16, 0)
		Me.select_L2.Name = "select_L2"
		Me.select_L2.Size = New System.Drawing.Size(16, 16)
		Me.select_L2.TabIndex = 78
		Me.select_L2.Text = "2"
		'
		'select_L3
		'
		Me.select_L3.BackColor = System.Drawing.Color.LightGray
		Me.select_L3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L3.ForeColor = System.Drawing.Color.Black
		Me.select_L3.Location = New System.Drawing.Point(32, 0)
		Me.select_L3.Name = "select_L3"
		Me.select_L3.Size = New System.Drawing.Size(16, 16)
		Me.select_L3.TabIndex = 77
		Me.select_L3.Text = "3"
		'
		'select_L4
		'
		Me.select_L4.BackColor = System.Drawing.Color.LightGray
		Me.select_L4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L4.ForeColor = System.Drawing.Color.Black
		Me.select_L4.Location = New System.Drawing.Point(48, 0)
		Me.select_L4.Name = "select_L4"
		Me.select_L4.Size = New System.Drawing.Size(16, 16)
		Me.select_L4.TabIndex = 76
		Me.select_L4.Text = "4"
		'
		'select_L18
		'
		Me.select_L18.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L18.ForeColor = System.Drawing.Color.Black
		Me.select_L18.Image = CType(resources.GetObject("select_L18.Image"), System.Drawing.Image)
		Me.select_L18.Location = New System.Drawing.Point(272, 0)
		Me.select_L18.Name = "select_L18"
		Me.select_L18.Size = New System.Drawing.Size(16, 16)
		Me.select_L18.TabIndex = 74
		'
		'select_L17
		'
		Me.select_L17.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L17.ForeColor = System.Drawing.Color.Black
		Me.select_L17.Image = CType(resources.GetObject("select_L17.Image"), System.Drawing.Image)
		Me.select_L17.Location = New System.Drawing.Point(256, 0)
		Me.select_L17.Name = "select_L17"
		Me.select_L17.Size = New System.Drawing.Size(16, 16)
		Me.select_L17.TabIndex = 73
		'
		'select_L16
		'
		Me.select_L16.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L16.ForeColor = System.Drawing.Color.Black
		Me.select_L16.Image = CType(resources.GetObject("select_L16.Image"), System.Drawing.Image)
		Me.select_L16.Location = New System.Drawing.Point(240, 0)
		Me.select_L16.Name = "select_L16"
		Me.select_L16.Size = New System.Drawing.Size(16, 16)
		Me.select_L16.TabIndex = 72
		'
		'select_L15
		'
		Me.select_L15.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L15.ForeColor = System.Drawing.Color.Black
		Me.select_L15.Image = CType(resources.GetObject("select_L15.Image"), System.Drawing.Image)
		Me.select_L15.Location = New System.Drawing.Point(224, 0)
		Me.select_L15.Name = "select_L15"
		Me.select_L15.Size = New System.Drawing.Size(16, 16)
		Me.select_L15.TabIndex = 71
		'
		'select_L14
		'
		Me.select_L14.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L14.ForeColor = System.Drawing.Color.Black
		Me.select_L14.Image = CType(resources.GetObject("select_L14.Image"), System.Drawing.Image)
		Me.select_L14.Location = New System.Drawing.Point(208, 0)
		Me.select_L14.Name = "select_L14"
		Me.select_L14.Size = New System.Drawing.Size(16, 16)
		Me.select_L14.TabIndex = 70
		'
		'select_L13
		'
		Me.select_L13.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L13.ForeColor = System.Drawing.Color.Black
		Me.select_L13.Image = CType(resources.GetObject("select_L13.Image"), System.Drawing.Image)
		Me.select_L13.Location = New System.Drawing.Point(192, 0)
		Me.select_L13.Name = "select_L13"
		Me.select_L13.Size = New System.Drawing.Size(16, 16)
		Me.select_L13.TabIndex = 69
		'
		'select_L12
		'
		Me.select_L12.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L12.ForeColor = System.Drawing.Color.Black
		Me.select_L12.Image = CType(resources.GetObject("select_L12.Image"), System.Drawing.Image)
		Me.select_L12.Location = New System.Drawing.Point(176, 0)
		Me.select_L12.Name = "select_L12"
		Me.select_L12.Size = New System.Drawing.Size(16, 16)
		Me.select_L12.TabIndex = 68
		'
		'select_L11
		'
		Me.select_L11.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L11.ForeColor = System.Drawing.Color.Black
		Me.select_L11.Image = CType(resources.GetObject("select_L11.Image"), System.Drawing.Image)
		Me.select_L11.Location = New System.Drawing.Point(160, 0)
		Me.select_L11.Name = "select_L11"
		Me.select_L11.Size = New System.Drawing.Size(16, 16)
		Me.select_L11.TabIndex = 67
		'
		'select_L10
		'
		Me.select_L10.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L10.Font = New System.Drawing.Font("Agency FB", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L10.ForeColor = System.Drawing.Color.Black
		Me.select_L10.Image = CType(resources.GetObject("select_L10.Image"), System.Drawing.Image)
		Me.select_L10.Location = New System.Drawing.Point(144, 0)
		Me.select_L10.Name = "select_L10"
		Me.select_L10.Size = New System.Drawing.Size(16, 16)
		Me.select_L10.TabIndex = 66
		Me.select_L10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'select_L9
		'
		Me.select_L9.BackColor = System.Drawing.Color.LightGray
		Me.select_L9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L9.ForeColor = System.Drawing.Color.Black
		Me.select_L9.Location = New System.Drawing.Point(128, 0)
		Me.select_L9.Name = "select_L9"
		Me.select_L9.Size = New System.Drawing.Size(16, 16)
		Me.select_L9.TabIndex = 65
		Me.select_L9.Text = "9"
		'
		'select_L8
		'
		Me.select_L8.BackColor = System.Drawing.Color.LightGray
		Me.select_L8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L8.ForeColor = System.Drawing.Color.Black
		Me.select_L8.Location = New System.Drawing.Point(112, 0)
		Me.select_L8.Name = "select_L8"
		Me.select_L8.Size = New System.Drawing.Size(16, 16)
		Me.select_L8.TabIndex = 64
		Me.select_L8.Text = "8"
		'
		'select_L7
		'
		Me.select_L7.BackColor = System.Drawing.Color.LightGray
		Me.select_L7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L7.ForeColor = System.Drawing.Color.Black
		Me.select_L7.Location = New System.Drawing.Point(96, 0)
		Me.select_L7.Name = "select_L7"
		Me.select_L7.Size = New System.Drawing.Size(16, 16)
		Me.select_L7.TabIndex = 63
		Me.select_L7.Text = "7"
		'
		'select_L6
		'
		Me.select_L6.BackColor = System.Drawing.Color.LightGray
		Me.select_L6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L6.ForeColor = System.Drawing.Color.Black
		Me.select_L6.Location = New System.Drawing.Point(80, 0)
		Me.select_L6.Name = "select_L6"
		Me.select_L6.Size = New System.Drawing.Size(16, 16)
		Me.select_L6.TabIndex = 62
		Me.select_L6.Text = "6"
		'
		'select_L5
		'
		Me.select_L5.BackColor = System.Drawing.Color.LightGray
		Me.select_L5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L5.ForeColor = System.Drawing.Color.Black
		Me.select_L5.Location = New System.Drawing.Point(64, 0)
		Me.select_L5.Name = "select_L5"
		Me.select_L5.Size = New System.Drawing.Size(16, 16)
		Me.select_L5.TabIndex = 61
		Me.select_L5.Text = "5"
		'
		'CheckBox14
		'
		Me.CheckBox14.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.CheckBox14.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.CheckBox14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CheckBox14.ForeColor = System.Drawing.Color.Black
		Me.CheckBox14.Location = New System.Drawing.Point(0, 16)
		Me.CheckBox14.Name = "CheckBox14"
		Me.CheckBox14.Size = New System.Drawing.Size(16, 16)
		Me.CheckBox14.TabIndex = 0
		Me.CheckBox14.Text = "Layer 1"
		'
		'select_L19_2
		'
		Me.select_L19_2.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L19_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L19_2.ForeColor = System.Drawing.Color.Black
		Me.select_L19_2.Image = CType(resources.GetObject("select_L19_2.Image"), System.Drawing.Image)
		Me.select_L19_2.Location = New System.Drawing.Point(0, 0)
		Me.select_L19_2.Name = "select_L19_2"
		Me.select_L19_2.Size = New System.Drawing.Size(16, 16)
		Me.select_L19_2.TabIndex = 75
		'
		'Panel2
		'
		Me.Panel2.BackColor = System.Drawing.Color.LightSkyBlue
		Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel2.Controls.Add(Me.checkCY)
		Me.Panel2.Controls.Add(Me.checkMT)
		Me.Panel2.Controls.Add(Me.checkPB)
		Me.Panel2.Controls.Add(Me.checkPT)
		Me.Panel2.Controls.Add(Me.checkDD)
		Me.Panel2.Controls.Add(Me.Label2_CY)
		Me.Panel2.Controls.Add(Me.checkST)
		Me.Panel2.Controls.Add(Me.Label2_PB)
		Me.Panel2.Controls.Add(Me.checkAT)
		Me.Panel2.Controls.Add(Me.checkMB)
		Me.Panel2.Controls.Add(Me.checkSB)
		Me.Panel2.Controls.Add(Me.checkAB)
		Me.Panel2.Controls.Add(Me.Label2_MT)
		Me.Panel2.Controls.Add(Me.Label2_PT)
		Me.Panel2.Controls.Add(Me.Label2_AT)
		Me.Panel2.Controls.Add(Me.Label2_DD)
		Me.Panel2.Controls.Add(Me.Label2_AB)
		Me.Panel2.Controls.Add(Me.check3d)
		Me.Panel2.Controls.Add(Me.Label2_3D)
		Me.Panel2.Controls.Add(Me.Label2_ST)
		Me.Panel2.Controls.Add(Me.Label2_SB)
		Me.Panel2.Controls.Add(Me.Label2_MB)
		Me.Panel2.Location = New System.Drawing.Point(312, 0)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(200, 40)
		Me.Panel2.TabIndex = 93
		'
		'Nonebutton
		'
		Me.Nonebutton.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Nonebutton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Nonebutton.Location = New System.Drawing.Point(32, 40)
		Me.Nonebutton.Name = "Nonebutton"
		Me.Nonebutton.Size = New System.Drawing.Size(40, 16)
		Me.Nonebutton.TabIndex = 94
		Me.Nonebutton.Text = "none"
		'
		'yesswitch
		'
		Me.yesswitch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.yesswitch.Location = New System.Drawing.Point(4, 0)
		Me.yesswitch.Name = "yesswitch"
		Me.yesswitch.Size = New System.Drawing.Size(32, 16)
		Me.yesswitch.TabIndex = 95
		Me.yesswitch.Text = "Y"
		'
		'NOswitch
		'
		Me.NOswitch.Checked = True
		Me.NOswitch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NOswitch.Location = New System.Drawing.Point(36, 0)
		Me.NOswitch.Name = "NOswitch"
		Me.NOswitch.Size = New System.Drawing.Size(32, 16)
		Me.NOswitch.TabIndex = 96
		Me.NOswitch.TabStop = True
		Me.NOswitch.Text = "N"
		'
		'Custom_A
		'
		Me.Custom_A.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Custom_A.Enabled = False
		Me.Custom_A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Custom_A.Location = New System.Drawing.Point(160, 40)
		Me.Custom_A.Name = "Custom_A"
		Me.Custom_A.Size = New System.Drawing.Size(16, 16)
		Me.Custom_A.TabIndex = 97
		Me.Custom_A.Text = "A"
		Me.Custom_A.Visible = False
		'
		'Custom_B
		'
		Me.Custom_B.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Custom_B.Enabled = False
		Me.Custom_B.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Custom_B.Location = New System.Drawing.Point(176, 40)
		Me.Custom_B.Name = "Custom_B"
		Me.Custom_B.Size = New System.Drawing.Size(16, 16)
		Me.Custom_B.TabIndex = 98
		Me.Custom_B.Text = "B"
		Me.Custom_B.Visible = False
		'
		'Custom_C
		'
		Me.Custom_C.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Custom_C.Enabled = False
		Me.Custom_C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Custom_C.Location = New System.Drawing.Point(192, 40)
		Me.Custom_C.Name = "Custom_C"
		Me.Custom_C.Size = New System.Drawing.Size(16, 16)
		Me.Custom_C.TabIndex = 99
		Me.Custom_C.Text = "C"
		Me.Custom_C.Visible = False
		'
		'Custom_D
		'
		Me.Custom_D.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Custom_D.Enabled = False
		Me.Custom_D.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Custom_D.Location = New System.Drawing.Point(208, 40)
		Me.Custom_D.Name = "Custom_D"
		Me.Custom_D.Size = New System.Drawing.Size(16, 16)
		Me.Custom_D.TabIndex = 100
		Me.Custom_D.Text = "D"
		Me.Custom_D.Visible = False
		'
		'Layoutswitch
		'
		Me.Layoutswitch.BackColor = System.Drawing.Color.Transparent
		Me.Layoutswitch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Layoutswitch.Location = New System.Drawing.Point(368, 32)
		Me.Layoutswitch.Name = "Layoutswitch"
		Me.Layoutswitch.Size = New System.Drawing.Size(56, 32)
		Me.Layoutswitch.TabIndex = 101
		Me.Layoutswitch.Text = "Layout"
		'
		'Routerswitch
		'
		Me.Routerswitch.BackColor = System.Drawing.Color.Transparent
		Me.Routerswitch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Routerswitch.Location = New System.Drawing.Point(424, 32)
		Me.Routerswitch.Name = "Routerswitch"
		Me.Routerswitch.Size = New System.Drawing.Size(56, 32)
		Me.Routerswitch.TabIndex = 102
		Me.Routerswitch.Text = "Router"
		'
		'Button1
		'
		Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Button1.Location = New System.Drawing.Point(312, 40)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(40, 16)
		Me.Button1.TabIndex = 104
		Me.Button1.Text = "Pref"
		'
		'Button2
		'
		Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Button2.Enabled = False
		Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button2.Location = New System.Drawing.Point(224, 40)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(16, 16)
		Me.Button2.TabIndex = 105
		Me.Button2.Text = "E"
		Me.Button2.Visible = False
		'
		'Button3
		'
		Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Button3.Enabled = False
		Me.Button3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button3.Location = New System.Drawing.Point(240, 40)
		Me.Button3.Name = "Button3"
		Me.Button3.Size = New System.Drawing.Size(16, 16)
		Me.Button3.TabIndex = 106
		Me.Button3.Text = "F"
		Me.Button3.Visible = False
		'
		'Net_select
		'
		Me.Net_select.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Net_select.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Net_select.Location = New System.Drawing.Point(264, 40)
		Me.Net_select.Name = "Net_select"
		Me.Net_select.Size = New System.Drawing.Size(40, 16)
		Me.Net_select.TabIndex = 107
		Me.Net_select.Text = "Net"
		'
		'PictureBox1
		'
		Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(240, 60)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox1.TabIndex = 80
		Me.PictureBox1.TabStop = False
		'
		'Title_label
		'
		Me.Title_label.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Title_label.ForeColor = System.Drawing.Color.MidnightBlue
		Me.Title_label.Location = New System.Drawing.Point(240, 0)
		Me.Title_label.Name = "Title_label"
		Me.Title_label.Size = New System.Drawing.Size(272, 40)
		Me.Title_label.TabIndex = 109
		Me.Title_label.Text = "ZENVEREX Toolbar V1.3"
		Me.Title_label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Mail_link
		'
		Me.Mail_link.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Mail_link.Location = New System.Drawing.Point(240, 40)
		Me.Mail_link.Name = "Mail_link"
		Me.Mail_link.Size = New System.Drawing.Size(128, 24)
		Me.Mail_link.TabIndex = 110
		Me.Mail_link.TabStop = True
		Me.Mail_link.Text = "info@toolbar.example"
		Me.Mail_link.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel3
		'
		Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
		Me.Panel3.Controls.Add(Me.CheckBox5)
		Me.Panel3.Controls.Add(Me.CheckBox_bottom)
		Me.Panel3.Controls.Add(Me.CheckBox_top)
		Me.Panel3.Controls.Add(Me.CheckBox_keepouts)
		Me.Panel3.Controls.Add(Me.CheckBox_attributes)
		Me.Panel3.Controls.Add(Me.CheckBox_type)
		Me.Panel3.Controls.Add(Me.CheckBox_refdes)
		Me.Panel3.Controls.Add(Me.CheckBox_Errors)
		Me.Panel3.Controls.Add(Me.CheckBox_Copper)
		Me.Panel3.Controls.Add(Me.CheckBox_Text)
		Me.Panel3.Controls.Add(Me.CheckBox_Lines)
		Me.Panel3.Controls.Add(Me.CheckBox_Vias)
		Me.Panel3.Controls.Add(Me.CheckBox_Traces)
		Me.Panel3.Controls.Add(Me.CheckBox_Pads)
		Me.Panel3.Location = New System.Drawing.Point(0, 72)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(512, 64)
		Me.Panel3.TabIndex = 111
		'
		'CheckBox5
		'
		Me.CheckBox5.Location = New System.Drawing.Point(144, 24)
		Me.CheckBox5.Name = "CheckBox5"
		Me.CheckBox5.Size = New System.Drawing.Size(64, 16)
		Me.CheckBox5.TabIndex = 13
		Me.CheckBox5.Text = "Nets"
		'
		'CheckBox_bottom
		'
		Me.CheckBox_bottom.Location = New System.Drawing.Point(296, 40)
		Me.CheckBox_bottom.Name = "CheckBox_bottom"
		Me.CheckBox_bottom.Size = New System.Drawing.Size(80, 16)
		Me.CheckBox_bottom.TabIndex = 12
		Me.CheckBox_bottom.Text = "Bottom"
		'
		'CheckBox_top
		'
		Me.CheckBox_top.Location = New System.Drawing.Point(296, 24)
		Me.CheckBox_top.Name = "CheckBox_top"
		Me.CheckBox_top.Size = New System.Drawing.Size(72, 16)
		Me.CheckBox_top.TabIndex = 11
		Me.CheckBox_top.Text = "Top"
		'
		'CheckBox_keepouts
		'
		Me.CheckBox_keepouts.Location = New System.Drawing.Point(296, 8)
		Me.CheckBox_keepouts.Name = "CheckBox_keepouts"
		Me.CheckBox_keepouts.Size = New System.Drawing.Size(80, 16)
		Me.CheckBox_keepouts.TabIndex = 10
		Me.CheckBox_keepouts.Text = "Keepouts"
		'
		'CheckBox_attributes
		'
		Me.CheckBox_attributes.Location = New System.Drawing.Point(208, 40)
		Me.CheckBox_attributes.Name = "CheckBox_attributes"
		Me.CheckBox_attributes.Size = New System.Drawing.Size(80, 16)
		Me.CheckBox_attributes.TabIndex = 9
		Me.CheckBox_attributes.Text = "Attributes"
		'
		'CheckBox_type
		'
		Me.CheckBox_type.Location = New System.Drawing.Point(208, 24)
		Me.CheckBox_type.Name = "CheckBox_type"
		Me.CheckBox_type.Size = New System.Drawing.Size(72, 16)
		Me.CheckBox_type.TabIndex = 8
		Me.CheckBox_type.Text = "Type"
		'
		'CheckBox_refdes
		'
		Me.CheckBox_refdes.Location = New System.Drawing.Point(208, 8)
		Me.CheckBox_refdes.Name = "CheckBox_refdes"
		Me.CheckBox_refdes.Size = New System.Drawing.Size(72, 16)
		Me.CheckBox_refdes.TabIndex = 7
		Me.CheckBox_refdes.Text = "Ref. Des."
		'
		'CheckBox_Errors
		'
		Me.CheckBox_Errors.Location = New System.Drawing.Point(144, 8)
		Me.CheckBox_Errors.Name = "CheckBox_Errors"
		Me.CheckBox_Errors.Size = New System.Drawing.Size(64, 16)
		Me.CheckBox_Errors.TabIndex = 6
		Me.CheckBox_Errors.Text = "Errors"
		'
		'CheckBox_Copper
		'
		Me.CheckBox_Copper.Location = New System.Drawing.Point(72, 40)
		Me.CheckBox_Copper.Name = "CheckBox_Copper"
		Me.CheckBox_Copper.Size = New System.Drawing.Size(64, 16)
		Me.CheckBox_Copper.TabIndex = 5
		Me.CheckBox_Copper.Text = "Copper"
		'
		'CheckBox_Text
		'
		Me.CheckBox_Text.Location = New System.Drawing.Point(72, 24)
		Me.CheckBox_Text.Name = "CheckBox_Text"
		Me.CheckBox_Text.Size = New System.Drawing.Size(48, 16)
		Me.CheckBox_Text.TabIndex = 4
		Me.CheckBox_Text.Text = "Text"
		'
		'CheckBox_Lines
		'
		Me.CheckBox_Lines.Location = New System.Drawing.Point(72, 8)
		Me.CheckBox_Lines.Name = "CheckBox_Lines"
		Me.CheckBox_Lines.Size = New System.Drawing.Size(56, 16)
		Me.CheckBox_Lines.TabIndex = 3
		Me.CheckBox_Lines.Text = "Lines"
		'
		'CheckBox_Vias
		'
		Me.CheckBox_Vias.Location = New System.Drawing.Point(8, 40)
		Me.CheckBox_Vias.Name = "CheckBox_Vias"
		Me.CheckBox_Vias.Size = New System.Drawing.Size(80, 16)
		Me.CheckBox_Vias.TabIndex = 2
		Me.CheckBox_Vias.Text = "Vias"
		'
		'CheckBox_Traces
		'
		Me.CheckBox_Traces.Location = New System.Drawing.Point(8, 24)
		Me.CheckBox_Traces.Name = "CheckBox_Traces"
		Me.CheckBox_Traces.Size = New System.Drawing.Size(80, 16)
		Me.CheckBox_Traces.TabIndex = 1
		Me.CheckBox_Traces.Text = "Traces"
		'
		'CheckBox_Pads
		'
		Me.CheckBox_Pads.Location = New System.Drawing.Point(8, 8)
		Me.CheckBox_Pads.Name = "CheckBox_Pads"
		Me.CheckBox_Pads.Size = New System.Drawing.Size(80, 16)
		Me.CheckBox_Pads.TabIndex = 0
		Me.CheckBox_Pads.Text = "Pads"
		'
		'Toggle1_button
		'
		Me.Toggle1_button.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
		Me.Toggle1_button.Location = New System.Drawing.Point(480, 40)
		Me.Toggle1_button.Name = "Toggle1_button"
		Me.Toggle1_button.Size = New System.Drawing.Size(16, 16)
		Me.Toggle1_button.TabIndex = 112
		Me.Toggle1_button.Text = "<"
		Me.Toggle1_button.Visible = False
		'
		'Toggle2_button
		'
		Me.Toggle2_button.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
		Me.Toggle2_button.Location = New System.Drawing.Point(496, 40)
		Me.Toggle2_button.Name = "Toggle2_button"
		Me.Toggle2_button.Size = New System.Drawing.Size(16, 16)
		Me.Toggle2_button.TabIndex = 113
		Me.Toggle2_button.Text = ">"
		Me.Toggle2_button.Visible = False
		'
		'Panel4
		'
		Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(255, Byte), CType(128, Byte))
		Me.Panel4.Controls.Add(Me.Layer_def)
		Me.Panel4.Controls.Add(Me.Preferences)
		Me.Panel4.Controls.Add(Me.Find)
		Me.Panel4.Controls.Add(Me.View_colors)
		Me.Panel4.Controls.Add(Me.Verify_design)
		Me.Panel4.Controls.Add(Me.Display_colors)
		Me.Panel4.Controls.Add(Me.Pour_manager)
		Me.Panel4.Controls.Add(Me.Units_toggle)
		Me.Panel4.Controls.Add(Me.Design_Rules)
		Me.Panel4.Location = New System.Drawing.Point(0, 136)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(512, 64)
		Me.Panel4.TabIndex = 112
		'
		'Layer_def
		'
		Me.Layer_def.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Layer_def.Location = New System.Drawing.Point(222, 30)
		Me.Layer_def.Name = "Layer_def"
		Me.Layer_def.Size = New System.Drawing.Size(96, 18)
		Me.Layer_def.TabIndex = 14
		Me.Layer_def.Text = "Layer Def."
		'
		'Preferences
		'
		Me.Preferences.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Preferences.Location = New System.Drawing.Point(330, 30)
		Me.Preferences.Name = "Preferences"
		Me.Preferences.Size = New System.Drawing.Size(96, 18)
		Me.Preferences.TabIndex = 13
		Me.Preferences.Text = "Preferences"
		'
		'Find
		'
		Me.Find.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Find.Location = New System.Drawing.Point(114, 6)
		Me.Find.Name = "Find"
		Me.Find.Size = New System.Drawing.Size(96, 18)
		Me.Find.TabIndex = 11
		Me.Find.Text = "Find"
		'
		'View_colors
		'
		Me.View_colors.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.View_colors.Location = New System.Drawing.Point(6, 30)
		Me.View_colors.Name = "View_colors"
		Me.View_colors.Size = New System.Drawing.Size(96, 18)
		Me.View_colors.TabIndex = 10
		Me.View_colors.Text = "View Nets"
		'
		'Verify_design
		'
		Me.Verify_design.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Verify_design.Location = New System.Drawing.Point(330, 6)
		Me.Verify_design.Name = "Verify_design"
		Me.Verify_design.Size = New System.Drawing.Size(96, 18)
		Me.Verify_design.TabIndex = 9
		Me.Verify_design.Text = "Verify Design"
		'
		'Display_colors
		'
		Me.Display_colors.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Display_colors.Location = New System.Drawing.Point(6, 6)
		Me.Display_colors.Name = "Display_colors"
		Me.Display_colors.Size = New System.Drawing.Size(96, 18)
		Me.Display_colors.TabIndex = 8
		Me.Display_colors.Text = "Display Colors"
		'
		'Pour_manager
		'
		Me.Pour_manager.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Pour_manager.Location = New System.Drawing.Point(114, 30)
		Me.Pour_manager.Name = "Pour_manager"
		Me.Pour_manager.Size = New System.Drawing.Size(96, 18)
		Me.Pour_manager.TabIndex = 7
		Me.Pour_manager.Text = "Pour Manager"
		'
		'Units_toggle
		'
		Me.Units_toggle.ItemHeight = 14
		Me.Units_toggle.Location = New System.Drawing.Point(444, 6)
		Me.Units_toggle.Name = "Units_toggle"
		Me.Units_toggle.Size = New System.Drawing.Size(56, 22)
		Me.Units_toggle.TabIndex = 0
		Me.Units_toggle.Text = "mm"
		'
		'Design_Rules
		'
		Me.Design_Rules.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Design_Rules.Location = New System.Drawing.Point(222, 6)
		Me.Design_Rules.Name = "Design_Rules"
		Me.Design_Rules.Size = New System.Drawing.Size(96, 18)
		Me.Design_Rules.TabIndex = 12
		Me.Design_Rules.Text = "Design Rules"
		'
		'Panel5
		'
		Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
		Me.Panel5.Controls.Add(Me.DRILL_END_1A)
		Me.Panel5.Controls.Add(Me.DRILL_START_1A)
		Me.Panel5.Controls.Add(Me.Label11)
		Me.Panel5.Controls.Add(Me.Label12)
		Me.Panel5.Controls.Add(Me.Label6)
		Me.Panel5.Controls.Add(Me.Label5)
		Me.Panel5.Controls.Add(Me.Label3)
		Me.Panel5.Controls.Add(Me.Label4)
		Me.Panel5.Controls.Add(Me.Offset1a_D_Y)
		Me.Panel5.Controls.Add(Me.Offset1a_D_X)
		Me.Panel5.Controls.Add(Me.Label2)
		Me.Panel5.Controls.Add(Me.Label1)
		Me.Panel5.Controls.Add(Me.Offset1a_H_Y)
		Me.Panel5.Controls.Add(Me.Offset1a_H_X)
		Me.Panel5.Controls.Add(Me.Fanout1_TL)
		Me.Panel5.Controls.Add(Me.Fanout1_T)
		Me.Panel5.Controls.Add(Me.Fanout1_TR)
		Me.Panel5.Controls.Add(Me.Fanout1_L)
		Me.Panel5.Controls.Add(Me.Fanout1_R)
		Me.Panel5.Controls.Add(Me.Fanout1_BR)
		Me.Panel5.Controls.Add(Me.Fanout1_B)
		Me.Panel5.Controls.Add(Me.Fanout1_BL)
		Me.Panel5.Location = New System.Drawing.Point(0, 200)
		Me.Panel5.Name = "Panel5"
		Me.Panel5.Size = New System.Drawing.Size(512, 64)
		Me.Panel5.TabIndex = 113
		'
		'DRILL_END_1A
		'
		Me.DRILL_END_1A.Location = New System.Drawing.Point(265, 40)
		Me.DRILL_END_1A.Name = "DRILL_END_1A"
		Me.DRILL_END_1A.Size = New System.Drawing.Size(48, 22)
		Me.DRILL_END_1A.TabIndex = 29
		Me.DRILL_END_1A.Text = "2"
		'
		'DRILL_START_1A
		'
		Me.DRILL_START_1A.Enabled = False
		Me.DRILL_START_1A.Location = New System.Drawing.Point(265, 15)
		Me.DRILL_START_1A.Name = "DRILL_START_1A"
		Me.DRILL_START_1A.Size = New System.Drawing.Size(48, 22)
		Me.DRILL_START_1A.TabIndex = 28
		Me.DRILL_START_1A.Text = "Pin"
		'
		'Label11
		'
		Me.Label11.Location = New System.Drawing.Point(200, 40)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(64, 16)
		Me.Label11.TabIndex = 27
		Me.Label11.Text = "End Layer"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label12
		'
		Me.Label12.Location = New System.Drawing.Point(200, 15)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(64, 16)
		Me.Label12.TabIndex = 26
		Me.Label12.Text = "Start Layer"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(90, 0)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(72, 16)
		Me.Label6.TabIndex = 25
		Me.Label6.Text = "Diagnal"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(5, 0)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(79, 16)
		Me.Label5.TabIndex = 24
		Me.Label5.Text = "Horz/Vertical"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(90, 40)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(16, 16)
		Me.Label3.TabIndex = 23
		Me.Label3.Text = "Y"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(90, 15)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(16, 16)
		Me.Label4.TabIndex = 22
		Me.Label4.Text = "X"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Offset1a_D_Y
		'
		Me.Offset1a_D_Y.Location = New System.Drawing.Point(110, 40)
		Me.Offset1a_D_Y.Name = "Offset1a_D_Y"
		Me.Offset1a_D_Y.Size = New System.Drawing.Size(56, 20)
		Me.Offset1a_D_Y.TabIndex = 21
		Me.Offset1a_D_Y.Text = "0.5"
		'
		'Offset1a_D_X
		'
		Me.Offset1a_D_X.Location = New System.Drawing.Point(110, 15)
		Me.Offset1a_D_X.Name = "Offset1a_D_X"
		Me.Offset1a_D_X.Size = New System.Drawing.Size(56, 20)
		Me.Offset1a_D_X.TabIndex = 20
		Me.Offset1a_D_X.Text = "0.5"
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(5, 40)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(16, 16)
		Me.Label2.TabIndex = 19
		Me.Label2.Text = "Y"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(5, 15)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(16, 16)
		Me.Label1.TabIndex = 18
		Me.Label1.Text = "X"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Offset1a_H_Y
		'
		Me.Offset1a_H_Y.Location = New System.Drawing.Point(20, 40)
		Me.Offset1a_H_Y.Name = "Offset1a_H_Y"
		Me.Offset1a_H_Y.Size = New System.Drawing.Size(56, 20)
		Me.Offset1a_H_Y.TabIndex = 17
		Me.Offset1a_H_Y.Text = "0.5"
		'
		'Offset1a_H_X
		'
		Me.Offset1a_H_X.Location = New System.Drawing.Point(20, 15)
		Me.Offset1a_H_X.Name = "Offset1a_H_X"
		Me.Offset1a_H_X.Size = New System.Drawing.Size(56, 20)
		Me.Offset1a_H_X.TabIndex = 16
		Me.Offset1a_H_X.Text = "0.5"
		'
		'Fanout1_TL
		'
		Me.Fanout1_TL.BackColor = System.Drawing.Color.Black
		Me.Fanout1_TL.Image = CType(resources.GetObject("Fanout1_TL.Image"), System.Drawing.Image)
		Me.Fanout1_TL.Location = New System.Drawing.Point(415, 0)
		Me.Fanout1_TL.Name = "Fanout1_TL"
		Me.Fanout1_TL.Size = New System.Drawing.Size(20, 20)
		Me.Fanout1_TL.TabIndex = 8
		'
		'Fanout1_T
		'
		Me.Fanout1_T.BackColor = System.Drawing.Color.Black
		Me.Fanout1_T.Image = CType(resources.GetObject("Fanout1_T.Image"), System.Drawing.Image)
		Me.Fanout1_T.Location = New System.Drawing.Point(435, 0)
		Me.Fanout1_T.Name = "Fanout1_T"
		Me.Fanout1_T.Size = New System.Drawing.Size(20, 20)
		Me.Fanout1_T.TabIndex = 11
		'
		'Fanout1_TR
		'
		Me.Fanout1_TR.BackColor = System.Drawing.Color.Black
		Me.Fanout1_TR.Image = CType(resources.GetObject("Fanout1_TR.Image"), System.Drawing.Image)
		Me.Fanout1_TR.Location = New System.Drawing.Point(455, 0)
		Me.Fanout1_TR.Name = "Fanout1_TR"
		Me.Fanout1_TR.Size = New System.Drawing.Size(20, 20)
		Me.Fanout1_TR.TabIndex = 12
		'
		'Fanout1_L
		'
		Me.Fanout1_L.BackColor = System.Drawing.Color.Black
		Me.Fanout1_L.Image = CType(resources.GetObject("Fanout1_L.Image"), System.Drawing.Image)
		Me.Fanout1_L.Location = New System.Drawing.Point(415, 20)
		Me.Fanout1_L.Name = "Fanout1_L"
		Me.Fanout1_L.Size = New System.Drawing.Size(20, 20)
		Me.Fanout1_L.TabIndex = 9
		'
		'Fanout1_R
		'
		Me.Fanout1_R.BackColor = System.Drawing.Color.Black
		Me.Fanout1_R.Image = CType(resources.GetObject("Fanout1_R.Image"), System.Drawing.Image)
		Me.Fanout1_R.Location = New System.Drawing.Point(455, 20)
		Me.Fanout1_R.Name = "Fanout1_R"
		Me.Fanout1_R.Size = New System.Drawing.Size(20, 20)
		Me.Fanout1_R.TabIndex = 13
		'
		'Fanout1_BR
		'
		Me.Fanout1_BR.BackColor = System.Drawing.Color.Black
		Me.Fanout1_BR.BackgroundImage = CType(resources.GetObject("Fanout1_BR.BackgroundImage"), System.Drawing.Image)
		Me.Fanout1_BR.Location = New System.Drawing.Point(455, 40)
		Me.Fanout1_BR.Name = "Fanout1_BR"
		Me.Fanout1_BR.Size = New System.Drawing.Size(20, 20)
		Me.Fanout1_BR.TabIndex = 15
		'
		'Fanout1_B
		'
		Me.Fanout1_B.BackColor = System.Drawing.Color.Black
		Me.Fanout1_B.Image = CType(resources.GetObject("Fanout1_B.Image"), System.Drawing.Image)
		Me.Fanout1_B.Location = New System.Drawing.Point(435, 40)
		Me.Fanout1_B.Name = "Fanout1_B"
		Me.Fanout1_B.Size = New System.Drawing.Size(20, 20)
		Me.Fanout1_B.TabIndex = 14
		'
		'Fanout1_BL
		'
		Me.Fanout1_BL.BackColor = System.Drawing.Color.Black
		Me.Fanout1_BL.Image = CType(resources.GetObject("Fanout1_BL.Image"), System.Drawing.Image)
		Me.Fanout1_BL.Location = New System.Drawing.Point(415, 40)
		Me.Fanout1_BL.Name = "Fanout1_BL"
		Me.Fanout1_BL.Size = New System.Drawing.Size(20, 20)
		Me.Fanout1_BL.TabIndex = 10
		'
		'Panel6
		'
		Me.Panel6.Controls.Add(Me.NOswitch)
		Me.Panel6.Controls.Add(Me.yesswitch)
		Me.Panel6.ForeColor = System.Drawing.Color.Black
		Me.Panel6.Location = New System.Drawing.Point(76, 40)
		Me.Panel6.Name = "Panel6"
		Me.Panel6.Size = New System.Drawing.Size(80, 16)
		Me.Panel6.TabIndex = 114
		'
		'Add1
		'
		Me.Add1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Add1.Image = CType(resources.GetObject("Add1.Image"), System.Drawing.Image)
		Me.Add1.Location = New System.Drawing.Point(4, 272)
		Me.Add1.Name = "Add1"
		Me.Add1.Size = New System.Drawing.Size(240, 60)
		Me.Add1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Add1.TabIndex = 115
		Me.Add1.TabStop = False
		'
		'Add5
		'
		Me.Add5.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Add5.Image = CType(resources.GetObject("Add5.Image"), System.Drawing.Image)
		Me.Add5.Location = New System.Drawing.Point(252, 272)
		Me.Add5.Name = "Add5"
		Me.Add5.Size = New System.Drawing.Size(240, 60)
		Me.Add5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Add5.TabIndex = 116
		Me.Add5.TabStop = False
		'
		'Add2
		'
		Me.Add2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Add2.Image = CType(resources.GetObject("Add2.Image"), System.Drawing.Image)
		Me.Add2.Location = New System.Drawing.Point(4, 340)
		Me.Add2.Name = "Add2"
		Me.Add2.Size = New System.Drawing.Size(240, 60)
		Me.Add2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Add2.TabIndex = 117
		Me.Add2.TabStop = False
		'
		'Add6
		'
		Me.Add6.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Add6.Image = CType(resources.GetObject("Add6.Image"), System.Drawing.Image)
		Me.Add6.Location = New System.Drawing.Point(252, 340)
		Me.Add6.Name = "Add6"
		Me.Add6.Size = New System.Drawing.Size(240, 60)
		Me.Add6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Add6.TabIndex = 118
		Me.Add6.TabStop = False
		'
		'Add3
		'
		Me.Add3.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Add3.Image = CType(resources.GetObject("Add3.Image"), System.Drawing.Image)
		Me.Add3.Location = New System.Drawing.Point(4, 408)
		Me.Add3.Name = "Add3"
		Me.Add3.Size = New System.Drawing.Size(240, 60)
		Me.Add3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Add3.TabIndex = 119
		Me.Add3.TabStop = False
		'
		'Add7
		'
		Me.Add7.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Add7.Image = CType(resources.GetObject("Add7.Image"), System.Drawing.Image)
		Me.Add7.Location = New System.Drawing.Point(252, 412)
		Me.Add7.Name = "Add7"
		Me.Add7.Size = New System.Drawing.Size(240, 60)
		Me.Add7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Add7.TabIndex = 120
		Me.Add7.TabStop = False
		'
		'Add4
		'
		Me.Add4.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Add4.Image = CType(resources.GetObject("Add4.Image"), System.Drawing.Image)
		Me.Add4.Location = New System.Drawing.Point(8, 480)
		Me.Add4.Name = "Add4"
		Me.Add4.Size = New System.Drawing.Size(240, 60)
		Me.Add4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Add4.TabIndex = 121
		Me.Add4.TabStop = False
		'
		'add8
		'
		Me.add8.Cursor = System.Windows.Forms.Cursors.Hand
		Me.add8.Image = CType(resources.GetObject("add8.Image"), System.Drawing.Image)
		Me.add8.Location = New System.Drawing.Point(256, 480)
		Me.add8.Name = "add8"
		Me.add8.Size = New System.Drawing.Size(240, 60)
		Me.add8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.add8.TabIndex = 122
		Me.add8.TabStop = False
		'
		'Panel_19_36
		'
		Me.Panel_19_36.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Panel_19_36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel_19_36.Controls.Add(Me.select_L20)
		Me.Panel_19_36.Controls.Add(Me.select_L21)
		Me.Panel_19_36.Controls.Add(Me.select_L22)
		Me.Panel_19_36.Controls.Add(Me.select_L36)
		Me.Panel_19_36.Controls.Add(Me.select_L35)
		Me.Panel_19_36.Controls.Add(Me.select_L34)
		Me.Panel_19_36.Controls.Add(Me.select_L33)
		Me.Panel_19_36.Controls.Add(Me.select_L32)
		Me.Panel_19_36.Controls.Add(Me.select_L31)
		Me.Panel_19_36.Controls.Add(Me.select_L30)
		Me.Panel_19_36.Controls.Add(Me.select_L29)
		Me.Panel_19_36.Controls.Add(Me.select_L28)
		Me.Panel_19_36.Controls.Add(Me.select_L27)
		Me.Panel_19_36.Controls.Add(Me.select_L26)
		Me.Panel_19_36.Controls.Add(Me.select_L25)
		Me.Panel_19_36.Controls.Add(Me.select_L24)
		Me.Panel_19_36.Controls.Add(Me.select_L23)
		Me.Panel_19_36.Controls.Add(Me.layer20)
		Me.Panel_19_36.Controls.Add(Me.layer28)
		Me.Panel_19_36.Controls.Add(Me.layer29)
		Me.Panel_19_36.Controls.Add(Me.layer30)
		Me.Panel_19_36.Controls.Add(Me.layer31)
		Me.Panel_19_36.Controls.Add(Me.layer32)
		Me.Panel_19_36.Controls.Add(Me.layer27)
		Me.Panel_19_36.Controls.Add(Me.layer26)
		Me.Panel_19_36.Controls.Add(Me.layer24)
		Me.Panel_19_36.Controls.Add(Me.layer21)
		Me.Panel_19_36.Controls.Add(Me.layer25)
		Me.Panel_19_36.Controls.Add(Me.layer23)
		Me.Panel_19_36.Controls.Add(Me.layer33)
		Me.Panel_19_36.Controls.Add(Me.layer34)
		Me.Panel_19_36.Controls.Add(Me.layer35)
		Me.Panel_19_36.Controls.Add(Me.layer36)
		Me.Panel_19_36.Controls.Add(Me.layer22)
		Me.Panel_19_36.Controls.Add(Me.select_L19_2)
		Me.Panel_19_36.Controls.Add(Me.layer19_2)
		Me.Panel_19_36.ForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.Panel_19_36.Location = New System.Drawing.Point(12, 560)
		Me.Panel_19_36.Name = "Panel_19_36"
		Me.Panel_19_36.Size = New System.Drawing.Size(292, 40)
		Me.Panel_19_36.TabIndex = 123
		'
		'select_L20
		'
		Me.select_L20.BackColor = System.Drawing.Color.LightGray
		Me.select_L20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L20.ForeColor = System.Drawing.Color.Black
		Me.select_L20.Image = CType(resources.GetObject("select_L20.Image"), System.Drawing.Image)
		Me.select_L20.Location = New System.Drawing.Point(16, 0)
		Me.select_L20.Name = "select_L20"
		Me.select_L20.Size = New System.Drawing.Size(16, 16)
		Me.select_L20.TabIndex = 78
		'
		'select_L21
		'
		Me.select_L21.BackColor = System.Drawing.Color.LightGray
		Me.select_L21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L21.ForeColor = System.Drawing.Color.Black
		Me.select_L21.Image = CType(resources.GetObject("select_L21.Image"), System.Drawing.Image)
		Me.select_L21.Location = New System.Drawing.Point(32, 0)
		Me.select_L21.Name = "select_L21"
		Me.select_L21.Size = New System.Drawing.Size(16, 16)
		Me.select_L21.TabIndex = 77
		'
		'select_L22
		'
		Me.select_L22.BackColor = System.Drawing.Color.LightGray
		Me.select_L22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L22.ForeColor = System.Drawing.Color.Black
		Me.select_L22.Image = CType(resources.GetObject("select_L22.Image"), System.Drawing.Image)
		Me.select_L22.Location = New System.Drawing.Point(48, 0)
		Me.select_L22.Name = "select_L22"
		Me.select_L22.Size = New System.Drawing.Size(16, 16)
		Me.select_L22.TabIndex = 76
		'
		'select_L36
		'
		Me.select_L36.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L36.ForeColor = System.Drawing.Color.Black
		Me.select_L36.Image = CType(resources.GetObject("select_L36.Image"), System.Drawing.Image)
		Me.select_L36.Location = New System.Drawing.Point(272, 0)
		Me.select_L36.Name = "select_L36"
		Me.select_L36.Size = New System.Drawing.Size(16, 16)
		Me.select_L36.TabIndex = 74
		'
		'select_L35
		'
		Me.select_L35.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L35.ForeColor = System.Drawing.Color.Black
		Me.select_L35.Image = CType(resources.GetObject("select_L35.Image"), System.Drawing.Image)
		Me.select_L35.Location = New System.Drawing.Point(256, 0)
		Me.select_L35.Name = "select_L35"
		Me.select_L35.Size = New System.Drawing.Size(16, 16)
		Me.select_L35.TabIndex = 73
		'
		'select_L34
		'
		Me.select_L34.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L34.ForeColor = System.Drawing.Color.Black
		Me.select_L34.Image = CType(resources.GetObject("select_L34.Image"), System.Drawing.Image)
		Me.select_L34.Location = New System.Drawing.Point(240, 0)
		Me.select_L34.Name = "select_L34"
		Me.select_L34.Size = New System.Drawing.Size(16, 16)
		Me.select_L34.TabIndex = 72
		'
		'select_L33
		'
		Me.select_L33.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L33.ForeColor = System.Drawing.Color.Black
		Me.select_L33.Image = CType(resources.GetObject("select_L33.Image"), System.Drawing.Image)
		Me.select_L33.Location = New System.Drawing.Point(224, 0)
		Me.select_L33.Name = "select_L33"
		Me.select_L33.Size = New System.Drawing.Size(16, 16)
		Me.select_L33.TabIndex = 71
		'
		'select_L32
		'
		Me.select_L32.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L32.ForeColor = System.Drawing.Color.Black
		Me.select_L32.Image = CType(resources.GetObject("select_L32.Image"), System.Drawing.Image)
		Me.select_L32.Location = New System.Drawing.Point(208, 0)
		Me.select_L32.Name = "select_L32"
		Me.select_L32.Size = New System.Drawing.Size(16, 16)
		Me.select_L32.TabIndex = 70
		'
		'select_L31
		'
		Me.select_L31.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L31.ForeColor = System.Drawing.Color.Black
		Me.select_L31.Image = CType(resources.GetObject("select_L31.Image"), System.Drawing.Image)
		Me.select_L31.Location = New System.Drawing.Point(192, 0)
		Me.select_L31.Name = "select_L31"
		Me.select_L31.Size = New System.Drawing.Size(16, 16)
		Me.select_L31.TabIndex = 69
		'
		'select_L30
		'
		Me.select_L30.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L30.ForeColor = System.Drawing.Color.Black
		Me.select_L30.Image = CType(resources.GetObject("select_L30.Image"), System.Drawing.Image)
		Me.select_L30.Location = New System.Drawing.Point(176, 0)
		Me.select_L30.Name = "select_L30"
		Me.select_L30.Size = New System.Drawing.Size(16, 16)
		Me.select_L30.TabIndex = 68
		'
		'select_L29
		'
		Me.select_L29.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L29.ForeColor = System.Drawing.Color.Black
		Me.select_L29.Image = CType(resources.GetObject("select_L29.Image"), System.Drawing.Image)
		Me.select_L29.Location = New System.Drawing.Point(160, 0)
		Me.select_L29.Name = "select_L29"
		Me.select_L29.Size = New System.Drawing.Size(16, 16)
		Me.select_L29.TabIndex = 67
		'
		'select_L28
		'
		Me.select_L28.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.select_L28.Font = New System.Drawing.Font("Agency FB", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L28.ForeColor = System.Drawing.Color.Black
		Me.select_L28.Image = CType(resources.GetObject("select_L28.Image"), System.Drawing.Image)
		Me.select_L28.Location = New System.Drawing.Point(144, 0)
		Me.select_L28.Name = "select_L28"
		Me.select_L28.Size = New System.Drawing.Size(16, 16)
		Me.select_L28.TabIndex = 66
		Me.select_L28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'select_L27
		'
		Me.select_L27.BackColor = System.Drawing.Color.LightGray
		Me.select_L27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L27.ForeColor = System.Drawing.Color.Black
		Me.select_L27.Image = CType(resources.GetObject("select_L27.Image"), System.Drawing.Image)
		Me.select_L27.Location = New System.Drawing.Point(128, 0)
		Me.select_L27.Name = "select_L27"
		Me.select_L27.Size = New System.Drawing.Size(16, 16)
		Me.select_L27.TabIndex = 65
		'
		'select_L26
		'
		Me.select_L26.BackColor = System.Drawing.Color.LightGray
		Me.select_L26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L26.ForeColor = System.Drawing.Color.Black
		Me.select_L26.Image = CType(resources.GetObject("select_L26.Image"), System.Drawing.Image)
		Me.select_L26.Location = New System.Drawing.Point(112, 0)
		Me.select_L26.Name = "select_L26"
		Me.select_L26.Size = New System.Drawing.Size(16, 16)
		Me.select_L26.TabIndex = 64
		'
		'select_L25
		'
		Me.select_L25.BackColor = System.Drawing.Color.LightGray
		Me.select_L25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L25.ForeColor = System.Drawing.Color.Black
		Me.select_L25.Image = CType(resources.GetObject("select_L25.Image"), System.Drawing.Image)
		Me.select_L25.Location = New System.Drawing.Point(96, 0)
		Me.select_L25.Name = "select_L25"
		Me.select_L25.Size = New System.Drawing.Size(16, 16)
		Me.select_L25.TabIndex = 63
		'
		'select_L24
		'
		Me.select_L24.BackColor = System.Drawing.Color.LightGray
		Me.select_L24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L24.ForeColor = System.Drawing.Color.Black
		Me.select_L24.Image = CType(resources.GetObject("select_L24.Image"), System.Drawing.Image)
		Me.select_L24.Location = New System.Drawing.Point(80, 0)
		Me.select_L24.Name = "select_L24"
		Me.select_L24.Size = New System.Drawing.Size(16, 16)
		Me.select_L24.TabIndex = 62
		'
		'select_L23
		'
		Me.select_L23.BackColor = System.Drawing.Color.LightGray
		Me.select_L23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.select_L23.ForeColor = System.Drawing.Color.Black
		Me.select_L23.Image = CType(resources.GetObject("select_L23.Image"), System.Drawing.Image)
		Me.select_L23.Location = New System.Drawing.Point(64, 0)
		Me.select_L23.Name = "select_L23"
		Me.select_L23.Size = New System.Drawing.Size(16, 16)
		Me.select_L23.TabIndex = 61
		'
		'layer20
		'
		Me.layer20.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer20.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer20.ForeColor = System.Drawing.Color.Black
		Me.layer20.Location = New System.Drawing.Point(16, 16)
		Me.layer20.Name = "layer20"
		Me.layer20.Size = New System.Drawing.Size(16, 16)
		Me.layer20.TabIndex = 2
		Me.layer20.Text = "Layer 2"
		'
		'layer28
		'
		Me.layer28.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer28.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer28.ForeColor = System.Drawing.Color.Black
		Me.layer28.Location = New System.Drawing.Point(144, 16)
		Me.layer28.Name = "layer28"
		Me.layer28.Size = New System.Drawing.Size(16, 16)
		Me.layer28.TabIndex = 18
		Me.layer28.Text = "Layer 10"
		'
		'layer29
		'
		Me.layer29.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer29.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer29.ForeColor = System.Drawing.Color.Black
		Me.layer29.Location = New System.Drawing.Point(160, 16)
		Me.layer29.Name = "layer29"
		Me.layer29.Size = New System.Drawing.Size(16, 16)
		Me.layer29.TabIndex = 20
		Me.layer29.Text = "Layer 11"
		'
		'layer30
		'
		Me.layer30.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer30.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer30.ForeColor = System.Drawing.Color.Black
		Me.layer30.Location = New System.Drawing.Point(176, 16)
		Me.layer30.Name = "layer30"
		Me.layer30.Size = New System.Drawing.Size(16, 16)
		Me.layer30.TabIndex = 22
		Me.layer30.Text = "Layer 12"
		'
		'layer31
		'
		Me.layer31.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer31.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer31.ForeColor = System.Drawing.Color.Black
		Me.layer31.Location = New System.Drawing.Point(192, 16)
		Me.layer31.Name = "layer31"
		Me.layer31.Size = New System.Drawing.Size(16, 16)
		Me.layer31.TabIndex = 24
		Me.layer31.Text = "Layer 13"
		'
		'layer32
		'
		Me.layer32.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer32.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer32.ForeColor = System.Drawing.Color.Black
		Me.layer32.Location = New System.Drawing.Point(208, 16)
		Me.layer32.Name = "layer32"
		Me.layer32.Size = New System.Drawing.Size(16, 16)
		Me.layer32.TabIndex = 26
		Me.layer32.Text = "Layer 14"
		'
		'layer27
		'
		Me.layer27.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer27.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer27.ForeColor = System.Drawing.Color.Black
		Me.layer27.Location = New System.Drawing.Point(128, 16)
		Me.layer27.Name = "layer27"
		Me.layer27.Size = New System.Drawing.Size(16, 16)
		Me.layer27.TabIndex = 16
		Me.layer27.Text = "Layer 9"
		'
		'layer26
		'
		Me.layer26.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer26.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer26.ForeColor = System.Drawing.Color.Black
		Me.layer26.Location = New System.Drawing.Point(112, 16)
		Me.layer26.Name = "layer26"
		Me.layer26.Size = New System.Drawing.Size(16, 16)
		Me.layer26.TabIndex = 14
		Me.layer26.Text = "Layer 8"
		'
		'layer24
		'
		Me.layer24.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer24.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer24.ForeColor = System.Drawing.Color.Black
		Me.layer24.Location = New System.Drawing.Point(80, 16)
		Me.layer24.Name = "layer24"
		Me.layer24.Size = New System.Drawing.Size(16, 16)
		Me.layer24.TabIndex = 10
		Me.layer24.Text = "Layer 6"
		'
		'layer21
		'
		Me.layer21.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer21.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer21.ForeColor = System.Drawing.Color.Black
		Me.layer21.Location = New System.Drawing.Point(32, 16)
		Me.layer21.Name = "layer21"
		Me.layer21.Size = New System.Drawing.Size(16, 16)
		Me.layer21.TabIndex = 4
		Me.layer21.Text = "Layer 3"
		'
		'layer25
		'
		Me.layer25.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer25.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer25.ForeColor = System.Drawing.Color.Black
		Me.layer25.Location = New System.Drawing.Point(96, 16)
		Me.layer25.Name = "layer25"
		Me.layer25.Size = New System.Drawing.Size(16, 16)
		Me.layer25.TabIndex = 12
		Me.layer25.Text = "Layer 7"
		'
		'layer23
		'
		Me.layer23.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer23.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer23.ForeColor = System.Drawing.Color.Black
		Me.layer23.Location = New System.Drawing.Point(64, 16)
		Me.layer23.Name = "layer23"
		Me.layer23.Size = New System.Drawing.Size(16, 16)
		Me.layer23.TabIndex = 8
		Me.layer23.Text = "Layer 5"
		'
		'layer33
		'
		Me.layer33.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer33.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer33.ForeColor = System.Drawing.Color.Black
		Me.layer33.Location = New System.Drawing.Point(224, 16)
		Me.layer33.Name = "layer33"
		Me.layer33.Size = New System.Drawing.Size(16, 16)
		Me.layer33.TabIndex = 28
		Me.layer33.Text = "Layer 15"
		'
		'layer34
		'
		Me.layer34.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer34.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer34.ForeColor = System.Drawing.Color.Black
		Me.layer34.Location = New System.Drawing.Point(240, 16)
		Me.layer34.Name = "layer34"
		Me.layer34.Size = New System.Drawing.Size(16, 16)
		Me.layer34.TabIndex = 30
		Me.layer34.Text = "Layer 16"
		'
		'layer35
		'
		Me.layer35.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer35.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer35.ForeColor = System.Drawing.Color.Black
		Me.layer35.Location = New System.Drawing.Point(256, 16)
		Me.layer35.Name = "layer35"
		Me.layer35.Size = New System.Drawing.Size(16, 16)
		Me.layer35.TabIndex = 32
		Me.layer35.Text = "Layer 17"
		'
		'layer36
		'
		Me.layer36.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer36.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer36.ForeColor = System.Drawing.Color.Black
		Me.layer36.Location = New System.Drawing.Point(272, 16)
		Me.layer36.Name = "layer36"
		Me.layer36.Size = New System.Drawing.Size(16, 16)
		Me.layer36.TabIndex = 34
		Me.layer36.Text = "Layer 18"
		'
		'layer22
		'
		Me.layer22.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.layer22.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.layer22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.layer22.ForeColor = System.Drawing.Color.Black
		Me.layer22.Location = New System.Drawing.Point(48, 16)
		Me.layer22.Name = "layer22"
		Me.layer22.Size = New System.Drawing.Size(16, 16)
		Me.layer22.TabIndex = 6
		Me.layer22.Text = "Layer  4"
		'
		'Elect_layer_count_toggle
		'
		Me.Elect_layer_count_toggle.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Elect_layer_count_toggle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Elect_layer_count_toggle.Location = New System.Drawing.Point(208, 40)
		Me.Elect_layer_count_toggle.Name = "Elect_layer_count_toggle"
		Me.Elect_layer_count_toggle.Size = New System.Drawing.Size(44, 16)
		Me.Elect_layer_count_toggle.TabIndex = 124
		Me.Elect_layer_count_toggle.Text = "19-36"
		'
		'Router_Viewtoolbar
		'
		Me.AutoScale = False
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))
		Me.ClientSize = New System.Drawing.Size(512, 58)
		Me.Controls.Add(Me.Title_label)
		Me.Controls.Add(Me.add8)
		Me.Controls.Add(Me.Add4)
		Me.Controls.Add(Me.Add7)
		Me.Controls.Add(Me.Add3)
		Me.Controls.Add(Me.Add6)
		Me.Controls.Add(Me.Add2)
		Me.Controls.Add(Me.Add5)
		Me.Controls.Add(Me.Add1)
		Me.Controls.Add(Me.Mail_link)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.Toggle2_button)
		Me.Controls.Add(Me.Toggle1_button)
		Me.Controls.Add(Me.Panel5)
		Me.Controls.Add(Me.Panel4)
		Me.Controls.Add(Me.Panel3)
		Me.Controls.Add(Me.Net_select)
		Me.Controls.Add(Me.Button3)
		Me.Controls.Add(Me.Button2)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Custom_D)
		Me.Controls.Add(Me.Custom_C)
		Me.Controls.Add(Me.Custom_B)
		Me.Controls.Add(Me.Custom_A)
		Me.Controls.Add(Me.Nonebutton)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.Allbutton)
		Me.Controls.Add(Me.Panel6)
		Me.Controls.Add(Me.Routerswitch)
		Me.Controls.Add(Me.Layoutswitch)
		Me.Controls.Add(Me.Panel_19_36)
		Me.Controls.Add(Me.Elect_layer_count_toggle)
		Me.Controls.Add(Me.Panel1)
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.Black
		Me.MaximizeBox = False
		Me.MaximumSize = New System.Drawing.Size(520, 92)
		Me.Menu = Me.MainMenu1
		Me.Name = "Router_Viewtoolbar"
		Me.ShowInTaskbar = False
		Me.Text = "ZENVEREX Toolbar V1.3"
		Me.TopMost = True
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.Panel3.ResumeLayout(False)
		Me.Panel4.ResumeLayout(False)
		Me.Panel5.ResumeLayout(False)
		Me.Panel6.ResumeLayout(False)
		Me.Panel_19_36.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
