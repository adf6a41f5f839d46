' Switches the active layer to 35 or 36, shows a summary dialog, cycles the toolbar's panels, and
' runs fanouts in a chosen direction. A layer change goes to the layout application through
' ProcessParameter when Layoutswitch is checked, and to the router through a one-line macro file
' when Routerswitch is checked; if both are checked, both receive it. Each layer click adds one to
' the string counter Time_used, and Button1 turns that count into hours and minutes before opening
' form2. Afterwards it copies form2's labels and mode checkboxes back onto this toolbar. Fanout
' buttons store signed offsets and DRILL_END in shared fields before calling fanout, which reads
' them.
Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

#Region "Layer Selection"
    Private Sub select_L35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L35.Click
        If Layoutswitch.Checked Then
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L35")
        End If

        If Routerswitch.Checked Then
            Dim objFSO As Object
            Dim objTextFile As Object
            ' The router takes the layer change through a macro file. CreateTextFile is passed
            ' True, so each click overwrites the same viewtoolbar.MCR in the startup folder.
            objFSO = CreateObject("scripting.filesystemobject")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            ' The integer is appended to the string, so the written line is "MainView.ActiveLayer
            ' =35".
            objTextFile.writeline("MainView.ActiveLayer =" & 35)
            objTextFile.close()
            ' The file is closed before this call so the router reads the complete line. "Macro1"
            ' is the entry name passed to RunMacro.
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' Time_used is held as text, so it is converted to Double, incremented and converted back.
        ' The count rises on every click, even when neither switch is checked.
        Time_used = CStr(CDbl(Time_used) + 1)
    End Sub
    ''' <summary>
    ''' Works the same way as select_L35, but uses layer name "L36" and writes 36 into the macro.
    ''' </summary>
    Private Sub select_L36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L36.Click
        If Layoutswitch.Checked Then
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L36")
        End If

        If Routerswitch.Checked Then
            Dim objFSO As Object
            Dim objTextFile As Object
            objFSO = CreateObject("scripting.filesystemobject")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            objTextFile.writeline("MainView.ActiveLayer =" & 36)
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = CStr(CDbl(Time_used) + 1)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        form2.Layers_changed_count.Text = Time_used
        Dim Hours As Single
        Dim Mins As Single
        ' Each layer change is counted as three seconds. For example, Time_used 1250 gives 3750
        ' seconds, so Hours = floor(3750 / 3600) = 1 and Mins first = floor(3750 / 60) = 62.
        Hours = Math.Floor(CDbl(Time_used) * 3 / 60 / 60)
        Mins = Math.Floor(CDbl(Time_used) * 3 / 60)
        ' Removes the whole hours from the minute total. In the example, 62 - 1 * 60 = 2, and the
        ' text becomes "1 Hours, 2Mins".
        Mins = Math.Floor(Mins - Hours * 60)

        form2.time_saved_count.Text = CStr(Hours) & " Hours, " & CStr(Mins) & "Mins"
        ' ShowDialog blocks until form2 closes, so every line below reads the values the user left
        ' on it.
        form2.ShowDialog()

        Label2_CY.Text = form2.LABEL_CY.Text
        Label2_3D.Text = form2.LABEL_3D.Text
        Label2_ST.Text = form2.LABEL_ST.Text
        Label2_SB.Text = form2.LABEL_SB.Text
        Label2_AT.Text = form2.LABEL_AT.Text
        Label2_AB.Text = form2.LABEL_AB.Text
        Label2_MT.Text = form2.LABEL_MT.Text
        Label2_MB.Text = form2.LABEL_MB.Text
        Label2_PT.Text = form2.LABEL_PT.Text
        Label2_PB.Text = form2.LABEL_PB.Text
        Label2_DD.Text = form2.LABEL_DD.Text

        ' In max layer mode the range toggle replaces the layer-19 button and label. Otherwise the
        ' range toggle is hidden and layer 19 is shown.
        If form2.Max_layer_mode.Checked Then
            Elect_layer_count_toggle.Visible = True
            select_L19.Visible = False
            layer19.Visible = False
        Else
            Elect_layer_count_toggle.Visible = False
            select_L19.Visible = True
            layer19.Visible = True
        End If

        If form2.All_Layers_Active.Checked Then
            ' Enable_layers runs only for the layout side, and it runs in both branches.
            If Layoutswitch.Checked Then Enable_layers()
        Else
            ' Moving the 19-36 panel off to this point leaves layers 1-18 in view. toggle_1_18 and
            ' the toggle's caption are reset to match, so the range toggle next brings 19-36 back.
            Panel_19_36.Location = New Point(12, 560)
            toggle_1_18 = False
            Elect_layer_count_toggle.Text = "19-36"
            If Layoutswitch.Checked Then Enable_layers()
        End If
    End Sub

#End Region

#Region "toggles"
    ''' <summary>
    ''' Steps PanelShown backward, 0 to 3 to 2 to 1 to 0. A panel at (0, 0) is the one in view, and
    ''' (0, 72) parks it. State 0 parks all three panels. Each state has the same button colours
    ''' here as in Toggle2_button_Click. Any value outside 0 to 3 changes nothing.
    ''' </summary>
    Private Sub Toggle1_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toggle1_button.Click
        If PanelShown = 0 Then
            PanelShown = 3
            Panel3.Location = New Point(0, 72)
            Panel4.Location = New Point(0, 72)
            Panel5.Location = New Point(0, 0)
            Toggle1_button.BackColor = Color.FromArgb(128, 255, 128)
            Toggle2_button.BackColor = Color.FromArgb(192, 192, 255)
        ElseIf PanelShown = 1 Then
            PanelShown = 0
            Panel3.Location = New Point(0, 72)
            Panel4.Location = New Point(0, 72)
            Panel5.Location = New Point(0, 72)
            Toggle1_button.BackColor = Color.FromArgb(255, 255, 192)
            Toggle2_button.BackColor = Color.FromArgb(255, 192, 128)
        ElseIf PanelShown = 2 Then
            PanelShown = 1
            Panel3.Location = New Point(0, 0)
            Panel4.Location = New Point(0, 72)
            Panel5.Location = New Point(0, 72)
            Toggle1_button.BackColor = Color.FromArgb(192, 192, 255)
            Toggle2_button.BackColor = Color.FromArgb(128, 255, 128)
        ElseIf PanelShown = 3 Then
            PanelShown = 2
            Panel3.Location = New Point(0, 72)
            Panel4.Location = New Point(0, 0)
            Panel5.Location = New Point(0, 72)
            Toggle1_button.BackColor = Color.FromArgb(255, 192, 128)
            Toggle2_button.BackColor = Color.FromArgb(255, 255, 192)
        End If
    End Sub

    ''' <summary>
    ''' Steps PanelShown forward, 0 to 1 to 2 to 3 to 0, using the same positions and colours for
    ''' each state as Toggle1_button_Click.
    ''' </summary>
    Private Sub Toggle2_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toggle2_button.Click
        If PanelShown = 0 Then
            PanelShown = 1
            Panel3.Location = New Point(0, 0)
            Panel4.Location = New Point(0, 72)
            Panel5.Location = New Point(0, 72)
            Toggle1_button.BackColor = Color.FromArgb(192, 192, 255)
            Toggle2_button.BackColor = Color.FromArgb(128, 255, 128)
        ElseIf PanelShown = 1 Then
            PanelShown = 2
            Panel3.Location = New Point(0, 72)
            Panel4.Location = New Point(0, 0)
            Panel5.Location = New Point(0, 72)
            Toggle1_button.BackColor = Color.FromArgb(255, 192, 128)
            Toggle2_button.BackColor = Color.FromArgb(255, 255, 192)
        ElseIf PanelShown = 2 Then
            PanelShown = 3
            Panel3.Location = New Point(0, 72)
            Panel4.Location = New Point(0, 72)
            Panel5.Location = New Point(0, 0)
            Toggle1_button.BackColor = Color.FromArgb(128, 255, 128)
            Toggle2_button.BackColor = Color.FromArgb(192, 192, 255)
        ElseIf PanelShown = 3 Then
            PanelShown = 0
            Panel3.Location = New Point(0, 72)
            Panel4.Location = New Point(0, 72)
            Panel5.Location = New Point(0, 72)
            Toggle1_button.BackColor = Color.FromArgb(255, 255, 192)
            Toggle2_button.BackColor = Color.FromArgb(255, 192, 128)
        End If
    End Sub

    ''' <summary>
    ''' When toggle_1_18 is True, Panel_19_36 sits at (0, 0) and the caption reads "1-18", naming
    ''' the range the next click returns to. Outside max layer mode this only shows a message and
    ''' leaves the position and flag unchanged.
    ''' </summary>
    Private Sub Elect_layer_count_toggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Elect_layer_count_toggle.Click
        If form2.Max_layer_mode.Checked Then
            If toggle_1_18 Then
                Panel_19_36.Location = New Point(12, 560)
                Elect_layer_count_toggle.Text = "19-36"
                toggle_1_18 = False
            Else
                Panel_19_36.Location = New Point(0, 0)
                toggle_1_18 = True
                Elect_layer_count_toggle.Text = "1-18"
            End If
        Else
            MsgBox("Tool is not in Max Layer Mode")
        End If
    End Sub

#End Region

#Region "Fan out Calls"
    ''' <summary>
    ''' The offset text boxes are converted to numbers when assigned. Unary minus on the Text forces
    ''' a numeric conversion, so text that is not a number raises an exception before fanout runs.
    ''' Diagonal buttons read the Offset1a_D boxes. Left negates X, and bottom negates Y.
    ''' </summary>
    Private Sub Fanout1_TL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fanout1_TL.Click
        fanout_offset_1X = -Offset1a_D_X.Text
        fanout_offset_1Y = Offset1a_D_Y.Text
        DRILL_END = DRILL_END_1A.Text
        fanout()
    End Sub

    Private Sub Fanout1_TR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fanout1_TR.Click
        fanout_offset_1X = Offset1a_D_X.Text
        fanout_offset_1Y = Offset1a_D_Y.Text
        DRILL_END = DRILL_END_1A.Text
        fanout()
    End Sub
    Private Sub Fanout1_BL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fanout1_BL.Click
        fanout_offset_1X = -Offset1a_D_X.Text
        fanout_offset_1Y = -Offset1a_D_Y.Text
        DRILL_END = DRILL_END_1A.Text
        fanout()
    End Sub
    Private Sub Fanout1_BR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fanout1_BR.Click
        fanout_offset_1X = Offset1a_D_X.Text
        fanout_offset_1Y = -Offset1a_D_Y.Text
        DRILL_END = DRILL_END_1A.Text
        fanout()
    End Sub
    ''' <summary>
    ''' Straight directions read the Offset1a_H boxes and set the other axis to zero. For example,
    ''' top uses X = 0 and Y = +Offset1a_H_Y.
    ''' </summary>
    Private Sub Fanout1_T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fanout1_T.Click
        fanout_offset_1X = 0
        fanout_offset_1Y = Offset1a_H_Y.Text
        DRILL_END = DRILL_END_1A.Text
        fanout()
    End Sub
    Private Sub Fanout1_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fanout1_R.Click
        fanout_offset_1X = Offset1a_H_X.Text
        fanout_offset_1Y = 0
        DRILL_END = DRILL_END_1A.Text
        fanout()
    End Sub
    Private Sub Fanout1_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fanout1_B.Click
        fanout_offset_1X = 0
        fanout_offset_1Y = -Offset1a_H_Y.Text
        DRILL_END = DRILL_END_1A.Text
        fanout()
    End Sub
    Private Sub Fanout1_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fanout1_L.Click
        fanout_offset_1X = -Offset1a_H_X.Text
        fanout_offset_1Y = 0
        DRILL_END = DRILL_END_1A.Text
        fanout()
    End Sub

    ''' <summary>
    ''' Reads the shared offset fields and DRILL_END set by the caller. Unlike layer selection, only
    ''' one target is used: the router routine runs whenever Layoutswitch is unchecked, whatever the
    ''' state of Routerswitch.
    ''' </summary>
    Private Sub fanout()
        If Layoutswitch.Checked Then
            fanout_autolayout()
        Else
            fanout_autorouter()
        End If
    End Sub

#End Region
End Class
