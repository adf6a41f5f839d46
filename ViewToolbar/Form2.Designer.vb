Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Router_DD As System.Windows.Forms.TextBox
    Friend WithEvents Router_PB As System.Windows.Forms.TextBox
    Friend WithEvents Router_PT As System.Windows.Forms.TextBox
    Friend WithEvents Router_MB As System.Windows.Forms.TextBox
    Friend WithEvents Router_MT As System.Windows.Forms.TextBox
    Friend WithEvents Router_AB As System.Windows.Forms.TextBox
    Friend WithEvents Router_AT As System.Windows.Forms.TextBox
    Friend WithEvents Router_SB As System.Windows.Forms.TextBox
    Friend WithEvents Router_ST As System.Windows.Forms.TextBox
    Friend WithEvents Router_3d As System.Windows.Forms.TextBox
    Friend WithEvents Router_CY As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_DD As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_PB As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_PT As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_MB As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_MT As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_AB As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_AT As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_SB As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_ST As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_3D As System.Windows.Forms.TextBox
    Friend WithEvents LABEL_CY As System.Windows.Forms.TextBox
    Friend WithEvents Layout_DD As System.Windows.Forms.TextBox
    Friend WithEvents Layout_PB As System.Windows.Forms.TextBox
    Friend WithEvents Layout_PT As System.Windows.Forms.TextBox
    Friend WithEvents Layout_MB As System.Windows.Forms.TextBox
    Friend WithEvents Layout_MT As System.Windows.Forms.TextBox
    Friend WithEvents Layout_AB As System.Windows.Forms.TextBox
    Friend WithEvents Layout_AT As System.Windows.Forms.TextBox
    Friend WithEvents Layout_SB As System.Windows.Forms.TextBox
    Friend WithEvents Layout_ST As System.Windows.Forms.TextBox
    Friend WithEvents Layout_3d As System.Windows.Forms.TextBox
    Friend WithEvents Layout_CY As System.Windows.Forms.TextBox
    Friend WithEvents Query_Layout As System.Windows.Forms.CheckBox
    Friend WithEvents Active2Front As System.Windows.Forms.CheckBox
    Friend WithEvents All_Layers_Active As System.Windows.Forms.CheckBox
    Friend WithEvents Max_layer_mode As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Layers_changed_count As System.Windows.Forms.Label
    Friend WithEvents time_saved_count As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LABEL_DD = New System.Windows.Forms.TextBox()
        Me.LABEL_PB = New System.Windows.Forms.TextBox()
        Me.LABEL_PT = New System.Windows.Forms.TextBox()
        Me.LABEL_MB = New System.Windows.Forms.TextBox()
        Me.LABEL_MT = New System.Windows.Forms.TextBox()
        Me.LABEL_AB = New System.Windows.Forms.TextBox()
        Me.LABEL_AT = New System.Windows.Forms.TextBox()
        Me.LABEL_SB = New System.Windows.Forms.TextBox()
        Me.LABEL_ST = New System.Windows.Forms.TextBox()
        Me.LABEL_3D = New System.Windows.Forms.TextBox()
        Me.LABEL_CY = New System.Windows.Forms.TextBox()
        Me.Layout_DD = New System.Windows.Forms.TextBox()
        Me.Layout_PB = New System.Windows.Forms.TextBox()
        Me.Layout_PT = New System.Windows.Forms.TextBox()
        Me.Layout_MB = New System.Windows.Forms.TextBox()
        Me.Layout_MT = New System.Windows.Forms.TextBox()
        Me.Layout_AB = New System.Windows.Forms.TextBox()
        Me.Layout_AT = New System.Windows.Forms.TextBox()
        Me.Layout_SB = New System.Windows.Forms.TextBox()
        Me.Layout_ST = New System.Windows.Forms.TextBox()
        Me.Layout_3d = New System.Windows.Forms.TextBox()
        Me.Layout_CY = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Router_DD = New System.Windows.Forms.TextBox()
        Me.Router_PB = New System.Windows.Forms.TextBox()
        Me.Router_PT = New System.Windows.Forms.TextBox()
        Me.Router_MB = New System.Windows.Forms.TextBox()
        Me.Router_MT = New System.Windows.Forms.TextBox()
        Me.Router_AB = New System.Windows.Forms.TextBox()
        Me.Router_AT = New System.Windows.Forms.TextBox()
        Me.Router_SB = New System.Windows.Forms.TextBox()
        Me.Router_ST = New System.Windows.Forms.TextBox()
        Me.Router_3d = New System.Windows.Forms.TextBox()
        Me.Router_CY = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Query_Layout = New System.Windows.Forms.CheckBox()
        Me.Active2Front = New System.Windows.Forms.CheckBox()
        Me.All_Layers_Active = New System.Windows.Forms.CheckBox()
        Me.Max_layer_mode = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Layers_changed_count = New System.Windows.Forms.Label()
        Me.time_saved_count = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.LABEL_DD)
        Me.GroupBox1.Controls.Add(Me.LABEL_PB)
        Me.GroupBox1.Controls.Add(Me.LABEL_PT)
        Me.GroupBox1.Controls.Add(Me.LABEL_MB)
        Me.GroupBox1.Controls.Add(Me.LABEL_MT)
        Me.GroupBox1.Controls.Add(Me.LABEL_AB)
        Me.GroupBox1.Controls.Add(Me.LABEL_AT)
        Me.GroupBox1.Controls.Add(Me.LABEL_SB)
        Me.GroupBox1.Controls.Add(Me.LABEL_ST)
        Me.GroupBox1.Controls.Add(Me.LABEL_3D)
        Me.GroupBox1.Controls.Add(Me.LABEL_CY)
        Me.GroupBox1.Controls.Add(Me.Layout_DD)
        Me.GroupBox1.Controls.Add(Me.Layout_PB)
        Me.GroupBox1.Controls.Add(Me.Layout_PT)
        Me.GroupBox1.Controls.Add(Me.Layout_MB)
        Me.GroupBox1.Controls.Add(Me.Layout_MT)
        Me.GroupBox1.Controls.Add(Me.Layout_AB)
        Me.GroupBox1.Controls.Add(Me.Layout_AT)
        Me.GroupBox1.Controls.Add(Me.Layout_SB)
        Me.GroupBox1.Controls.Add(Me.Layout_ST)
        Me.GroupBox1.Controls.Add(Me.Layout_3d)
        Me.GroupBox1.Controls.Add(Me.Layout_CY)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Router_DD)
        Me.GroupBox1.Controls.Add(Me.Router_PB)
        Me.GroupBox1.Controls.Add(Me.Router_PT)
        Me.GroupBox1.Controls.Add(Me.Router_MB)
        Me.GroupBox1.Controls.Add(Me.Router_MT)
        Me.GroupBox1.Controls.Add(Me.Router_AB)
        Me.GroupBox1.Controls.Add(Me.Router_AT)
        Me.GroupBox1.Controls.Add(Me.Router_SB)
        Me.GroupBox1.Controls.Add(Me.Router_ST)
        Me.GroupBox1.Controls.Add(Me.Router_3d)
        Me.GroupBox1.Controls.Add(Me.Router_CY)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 312)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Documentation Layers"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 16)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "Label"
        '
        'LABEL_DD
        '
        Me.LABEL_DD.Location = New System.Drawing.Point(8, 288)
        Me.LABEL_DD.Name = "LABEL_DD"
        Me.LABEL_DD.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_DD.TabIndex = 45
        Me.LABEL_DD.Text = "DD"
        '
        'LABEL_PB
        '
        Me.LABEL_PB.Location = New System.Drawing.Point(8, 264)
        Me.LABEL_PB.Name = "LABEL_PB"
        Me.LABEL_PB.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_PB.TabIndex = 44
        Me.LABEL_PB.Text = "PB"
        '
        'LABEL_PT
        '
        Me.LABEL_PT.Location = New System.Drawing.Point(8, 240)
        Me.LABEL_PT.Name = "LABEL_PT"
        Me.LABEL_PT.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_PT.TabIndex = 43
        Me.LABEL_PT.Text = "PT"
        '
        'LABEL_MB
        '
        Me.LABEL_MB.Location = New System.Drawing.Point(8, 216)
        Me.LABEL_MB.Name = "LABEL_MB"
        Me.LABEL_MB.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_MB.TabIndex = 42
        Me.LABEL_MB.Text = "MB"
        '
        'LABEL_MT
        '
        Me.LABEL_MT.Location = New System.Drawing.Point(8, 192)
        Me.LABEL_MT.Name = "LABEL_MT"
        Me.LABEL_MT.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_MT.TabIndex = 41
        Me.LABEL_MT.Text = "MT"
        '
        'LABEL_AB
        '
        Me.LABEL_AB.Location = New System.Drawing.Point(8, 168)
        Me.LABEL_AB.Name = "LABEL_AB"
        Me.LABEL_AB.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_AB.TabIndex = 40
        Me.LABEL_AB.Text = "AB"
        '
        'LABEL_AT
        '
        Me.LABEL_AT.Location = New System.Drawing.Point(8, 144)
        Me.LABEL_AT.Name = "LABEL_AT"
        Me.LABEL_AT.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_AT.TabIndex = 39
        Me.LABEL_AT.Text = "AT"
        '
        'LABEL_SB
        '
        Me.LABEL_SB.Location = New System.Drawing.Point(8, 120)
        Me.LABEL_SB.Name = "LABEL_SB"
        Me.LABEL_SB.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_SB.TabIndex = 38
        Me.LABEL_SB.Text = "SB"
        '
        'LABEL_ST
        '
        Me.LABEL_ST.Location = New System.Drawing.Point(8, 96)
        Me.LABEL_ST.Name = "LABEL_ST"
        Me.LABEL_ST.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_ST.TabIndex = 37
        Me.LABEL_ST.Text = "ST"
        '
        'LABEL_3D
        '
        Me.LABEL_3D.Location = New System.Drawing.Point(8, 72)
        Me.LABEL_3D.Name = "LABEL_3D"
        Me.LABEL_3D.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_3D.TabIndex = 36
        Me.LABEL_3D.Text = "3d"
        '
        'LABEL_CY
        '
        Me.LABEL_CY.Location = New System.Drawing.Point(8, 48)
        Me.LABEL_CY.Name = "LABEL_CY"
        Me.LABEL_CY.Size = New System.Drawing.Size(40, 20)
        Me.LABEL_CY.TabIndex = 35
        Me.LABEL_CY.Text = "CY"
        '
        'Layout_DD
        '
        Me.Layout_DD.Location = New System.Drawing.Point(56, 288)
        Me.Layout_DD.Name = "Layout_DD"
        Me.Layout_DD.Size = New System.Drawing.Size(40, 20)
        Me.Layout_DD.TabIndex = 34
        Me.Layout_DD.Text = "24"
        '
        'Layout_PB
        '
        Me.Layout_PB.Location = New System.Drawing.Point(56, 264)
        Me.Layout_PB.Name = "Layout_PB"
        Me.Layout_PB.Size = New System.Drawing.Size(40, 20)
        Me.Layout_PB.TabIndex = 33
        Me.Layout_PB.Text = "22"
        '
        'Layout_PT
        '
        Me.Layout_PT.Location = New System.Drawing.Point(56, 240)
        Me.Layout_PT.Name = "Layout_PT"
        Me.Layout_PT.Size = New System.Drawing.Size(40, 20)
        Me.Layout_PT.TabIndex = 32
        Me.Layout_PT.Text = "23"
        '
        'Layout_MB
        '
        Me.Layout_MB.Location = New System.Drawing.Point(56, 216)
        Me.Layout_MB.Name = "Layout_MB"
        Me.Layout_MB.Size = New System.Drawing.Size(40, 20)
        Me.Layout_MB.TabIndex = 31
        Me.Layout_MB.Text = "28"
        '
        'Layout_MT
        '
        Me.Layout_MT.Location = New System.Drawing.Point(56, 192)
        Me.Layout_MT.Name = "Layout_MT"
        Me.Layout_MT.Size = New System.Drawing.Size(40, 20)
        Me.Layout_MT.TabIndex = 30
        Me.Layout_MT.Text = "21"
        '
        'Layout_AB
        '
        Me.Layout_AB.Location = New System.Drawing.Point(56, 168)
        Me.Layout_AB.Name = "Layout_AB"
        Me.Layout_AB.Size = New System.Drawing.Size(40, 20)
        Me.Layout_AB.TabIndex = 29
        Me.Layout_AB.Text = "30"
        '
        'Layout_AT
        '
        Me.Layout_AT.Location = New System.Drawing.Point(56, 144)
        Me.Layout_AT.Name = "Layout_AT"
        Me.Layout_AT.Size = New System.Drawing.Size(40, 20)
        Me.Layout_AT.TabIndex = 28
        Me.Layout_AT.Text = "27"
        '
        'Layout_SB
        '
        Me.Layout_SB.Location = New System.Drawing.Point(56, 120)
        Me.Layout_SB.Name = "Layout_SB"
        Me.Layout_SB.Size = New System.Drawing.Size(40, 20)
        Me.Layout_SB.TabIndex = 27
        Me.Layout_SB.Text = "29"
        '
        'Layout_ST
        '
        Me.Layout_ST.Location = New System.Drawing.Point(56, 96)
        Me.Layout_ST.Name = "Layout_ST"
        Me.Layout_ST.Size = New System.Drawing.Size(40, 20)
        Me.Layout_ST.TabIndex = 26
        Me.Layout_ST.Text = "26"
        '
        'Layout_3d
        '
        Me.Layout_3d.Location = New System.Drawing.Point(56, 72)
        Me.Layout_3d.Name = "Layout_3d"
        Me.Layout_3d.Size = New System.Drawing.Size(40, 20)
        Me.Layout_3d.TabIndex = 25
        Me.Layout_3d.Text = "25"
        '
        'Layout_CY
        '
        Me.Layout_CY.Location = New System.Drawing.Point(56, 48)
        Me.Layout_CY.Name = "Layout_CY"
        Me.Layout_CY.Size = New System.Drawing.Size(40, 20)
        Me.Layout_CY.TabIndex = 24
        Me.Layout_CY.Text = "20"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(56, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 23)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Layout"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(104, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 23)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Router"
        '
        'Router_DD
        '
        Me.Router_DD.Location = New System.Drawing.Point(104, 288)
        Me.Router_DD.Name = "Router_DD"
        Me.Router_DD.Size = New System.Drawing.Size(160, 20)
        Me.Router_DD.TabIndex = 10
        Me.Router_DD.Text = "Drill Drawing"
        '
        'Router_PB
        '
        Me.Router_PB.Location = New System.Drawing.Point(104, 264)
        Me.Router_PB.Name = "Router_PB"
        Me.Router_PB.Size = New System.Drawing.Size(160, 20)
        Me.Router_PB.TabIndex = 9
        Me.Router_PB.Text = "Paste Mask Bottom"
        '
        'Router_PT
        '
        Me.Router_PT.Location = New System.Drawing.Point(104, 240)
        Me.Router_PT.Name = "Router_PT"
        Me.Router_PT.Size = New System.Drawing.Size(160, 20)
        Me.Router_PT.TabIndex = 8
        Me.Router_PT.Text = "Paste Mask Top"
        '
        'Router_MB
        '
        Me.Router_MB.Location = New System.Drawing.Point(104, 216)
        Me.Router_MB.Name = "Router_MB"
        Me.Router_MB.Size = New System.Drawing.Size(160, 20)
        Me.Router_MB.TabIndex = 7
        Me.Router_MB.Text = "Solder Mask Bottom"
        '
        'Router_MT
        '
        Me.Router_MT.Location = New System.Drawing.Point(104, 192)
        Me.Router_MT.Name = "Router_MT"
        Me.Router_MT.Size = New System.Drawing.Size(160, 20)
        Me.Router_MT.TabIndex = 6
        Me.Router_MT.Text = "Solder Mask Top"
        '
        'Router_AB
        '
        Me.Router_AB.Location = New System.Drawing.Point(104, 168)
        Me.Router_AB.Name = "Router_AB"
        Me.Router_AB.Size = New System.Drawing.Size(160, 20)
        Me.Router_AB.TabIndex = 5
        Me.Router_AB.Text = "Assembly Drawing Bottom"
        '
        'Router_AT
        '
        Me.Router_AT.Location = New System.Drawing.Point(104, 144)
        Me.Router_AT.Name = "Router_AT"
        Me.Router_AT.Size = New System.Drawing.Size(160, 20)
        Me.Router_AT.TabIndex = 4
        Me.Router_AT.Text = "Assembly Drawing Top"
        '
        'Router_SB
        '
        Me.Router_SB.Location = New System.Drawing.Point(104, 120)
        Me.Router_SB.Name = "Router_SB"
        Me.Router_SB.Size = New System.Drawing.Size(160, 20)
        Me.Router_SB.TabIndex = 3
        Me.Router_SB.Text = "Silkscreen Bottom"
        '
        'Router_ST
        '
        Me.Router_ST.Location = New System.Drawing.Point(104, 96)
        Me.Router_ST.Name = "Router_ST"
        Me.Router_ST.Size = New System.Drawing.Size(160, 20)
        Me.Router_ST.TabIndex = 2
        Me.Router_ST.Text = "Silkscreen Top"
        '
        'Router_3d
        '
        Me.Router_3d.Location = New System.Drawing.Point(104, 72)
        Me.Router_3d.Name = "Router_3d"
        Me.Router_3d.Size = New System.Drawing.Size(160, 20)
        Me.Router_3d.TabIndex = 1
        Me.Router_3d.Text = "Layer_25"
        '
        'Router_CY
        '
        Me.Router_CY.Location = New System.Drawing.Point(104, 48)
        Me.Router_CY.Name = "Router_CY"
        Me.Router_CY.Size = New System.Drawing.Size(160, 20)
        Me.Router_CY.TabIndex = 0
        Me.Router_CY.Text = "Layer_20"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(160, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Default"
        '
        'Query_Layout
        '
        Me.Query_Layout.Checked = True
        Me.Query_Layout.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Query_Layout.Location = New System.Drawing.Point(8, 8)
        Me.Query_Layout.Name = "Query_Layout"
        Me.Query_Layout.Size = New System.Drawing.Size(128, 16)
        Me.Query_Layout.TabIndex = 2
        Me.Query_Layout.Text = "Query Layout Layers"
        '
        'Active2Front
        '
        Me.Active2Front.Checked = True
        Me.Active2Front.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Active2Front.Location = New System.Drawing.Point(144, 8)
        Me.Active2Front.Name = "Active2Front"
        Me.Active2Front.Size = New System.Drawing.Size(136, 16)
        Me.Active2Front.TabIndex = 3
        Me.Active2Front.Text = "Active Layer To Front"
        '
        'All_Layers_Active
        '
        Me.All_Layers_Active.Location = New System.Drawing.Point(8, 32)
        Me.All_Layers_Active.Name = "All_Layers_Active"
        Me.All_Layers_Active.Size = New System.Drawing.Size(136, 16)
        Me.All_Layers_Active.TabIndex = 4
        Me.All_Layers_Active.Text = "All Layers Active"
        '
        'Max_layer_mode
        '
        Me.Max_layer_mode.Location = New System.Drawing.Point(144, 32)
        Me.Max_layer_mode.Name = "Max_layer_mode"
        Me.Max_layer_mode.Size = New System.Drawing.Size(136, 16)
        Me.Max_layer_mode.TabIndex = 5
        Me.Max_layer_mode.Text = "Max Layer Mode"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.time_saved_count)
        Me.GroupBox2.Controls.Add(Me.Layers_changed_count)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 368)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(280, 72)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Statistics (Time Base on 3 Second Per Layer/Item)"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Layers/Items Changed"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Total Time Saved"
        '
        'Layers_changed_count
        '
        Me.Layers_changed_count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Layers_changed_count.Location = New System.Drawing.Point(144, 24)
        Me.Layers_changed_count.Name = "Layers_changed_count"
        Me.Layers_changed_count.Size = New System.Drawing.Size(128, 16)
        Me.Layers_changed_count.TabIndex = 2
        Me.Layers_changed_count.Text = "0"
        '
        'time_saved_count
        '
        Me.time_saved_count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.time_saved_count.Location = New System.Drawing.Point(144, 48)
        Me.time_saved_count.Name = "time_saved_count"
        Me.time_saved_count.Size = New System.Drawing.Size(128, 16)
        Me.time_saved_count.TabIndex = 3
        Me.time_saved_count.Text = "0"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(296, 446)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Max_layer_mode)
        Me.Controls.Add(Me.All_Layers_Active)
        Me.Controls.Add(Me.Active2Front)
        Me.Controls.Add(Me.Query_Layout)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
