' Five checkbox handlers keep a named layer's on/off state in step across two external
' applications. Each handler takes the same path. When Layoutswitch is on and
' disable_button_change is False, it sends a command and a fixed-width parameter line to
' layout_App, with InteractiveMode turned off around those calls. When Routerswitch is on, it
' writes a short macro script to viewtoolbar.MCR in the startup folder and has router_App run it.
' Names come from paired Layout_ and Router_ text boxes on form2, and all handlers reuse the same
' macro file. Option Strict Off lets the file objects, declared as Object, be called through late
' binding.
Option Strict Off
Option Explicit On

Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirrors checkCY into both applications. The layout and router parts are independent: with
    ''' both switches on, layout_App is updated first and then the macro runs. disable_button_change
    ''' guards only the layout part, so the router is still updated while it is True.
    ''' </summary>
    Private Sub CheckCY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkCY.CheckedChanged
        Dim objFSO As Object
        Dim objTextFile As Object
        Dim layername_length As Single
        ' When disable_button_change is True the layout call is skipped even though the checkbox
        ' state has changed.
        If Layoutswitch.Checked = True And disable_button_change = False Then
            If checkCY.Checked = True Then
                ' layernames turns the text in form2.Layout_CY into the name sent to layout_App;
                ' the length of that name sets the padding below.
                layername_length = Len(layernames(form2.Layout_CY.Text))
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' The parameter is fixed-width: the name is padded with spaces to 31 characters,
                ' then "360", one space and the state digit ("" & 1 turns the number into "1").
                ' Example: a 5-character name gets Space(26), giving the name, 26 spaces and "360
                ' 1". A name longer than 31 characters makes the count negative, and Space then
                ' raises an ArgumentException.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_CY.Text) & Space(Int(31 - layername_length)) & "360" & Space(1) & "" & 1)
                layout_App.ProcessParameter(3401, "")
                ' InteractiveMode is switched back on only after both parameters have been sent.
                layout_App.Preference("InteractiveMode") = True
            Else
                ' The unchecked branch is the same as the checked one except that the state digit
                ' is 0.
                layername_length = Len(layernames(form2.Layout_CY.Text))
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                layout_App.ProcessParameter(3407, layernames(form2.Layout_CY.Text) & Space(Int(31 - layername_length)) & "360" & Space(1) & "" & 0)
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        If Routerswitch.Checked = True Then
            'use macro to make changes in blazerouter
            objFSO = CreateObject("scripting.filesystemobject")
            ' Passing True overwrites any existing file, so the script holds only this one change.
            ' The path is fixed and shared by all five handlers, so each run replaces the previous
            ' script.
            objTextFile = objFSO.createtextfile((Application.StartupPath & "\viewtoolbar.MCR"), True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            ' The Display tab is selected before the colour cell below is set.
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If checkCY.Checked = True Then
                ' Doubled quotes inside the VB literal become single quotes in the script.
                ' Example: with Router_CY.Text "Top" the written line is
                ' DlgDisplayOptions.Colors.Cell("Top","") = "1". A name that contains a double
                ' quote would break the script's quoting.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_CY.Text & ""","""") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_CY.Text & ""","""") = ""0""")
            End If
            ' The script ends by clicking the options dialog's Ok button.
            objTextFile.writeline("DlgOptions.Ok.Click()")
            ' The file is closed before RunMacro so its contents are fully written when router_App
            ' reads it.
            objTextFile.close()
            ' Runs the script just written, using the entry name "Macro1".
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the checkCY handler, driven by check3d and using form2.Layout_3d and
    ''' form2.Router_3d.
    ''' </summary>
    Private Sub check3d_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles check3d.CheckedChanged
        Dim objFSO As Object
        Dim objTextFile As Object
        Dim layername_length As Single
        If Layoutswitch.Checked = True And disable_button_change = False Then
            If check3d.Checked = True Then
                layername_length = Len(layernames(form2.Layout_3d.Text))
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' Padding works as in the checkCY handler. Example: a 10-character name gets
                ' Space(21), so "360" still starts at column 32.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_3d.Text) & Space(Int(31 - layername_length)) & "360" & Space(1) & "" & 1)
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            Else
                layername_length = Len(layernames(form2.Layout_3d.Text))
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                layout_App.ProcessParameter(3407, layernames(form2.Layout_3d.Text) & Space(Int(31 - layername_length)) & "360" & Space(1) & "" & 0)
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        ' This part runs whenever Routerswitch is checked, whatever disable_button_change holds.
        If Routerswitch.Checked = True Then
            'use macro to make changes in blazerouter
            objFSO = CreateObject("scripting.filesystemobject")
            objTextFile = objFSO.createtextfile((Application.StartupPath & "\viewtoolbar.MCR"), True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            ' The cell value is the string "1" or "0", copied from check3d.Checked.
            If check3d.Checked = True Then
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_3d.Text & ""","""") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_3d.Text & ""","""") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the checkCY handler, driven by checkST and using form2.Layout_ST and
    ''' form2.Router_ST.
    ''' </summary>
    Private Sub checkST_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkST.CheckedChanged
        Dim objFSO As Object
        Dim objTextFile As Object
        Dim layername_length As Single
        If Layoutswitch.Checked = True And disable_button_change = False Then
            If checkST.Checked = True Then
                layername_length = Len(layernames(form2.Layout_ST.Text))
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' The state digit 1 comes last, after "360" and a single space. It is preceded by
                ' the 31-column padded name.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_ST.Text) & Space(Int(31 - layername_length)) & "360" & Space(1) & "" & 1)
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            Else
                layername_length = Len(layernames(form2.Layout_ST.Text))
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                layout_App.ProcessParameter(3407, layernames(form2.Layout_ST.Text) & Space(Int(31 - layername_length)) & "360" & Space(1) & "" & 0)
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        If Routerswitch.Checked = True Then
            'use macro to make changes in blazerouter
            objFSO = CreateObject("scripting.filesystemobject")
            ' The file is rewritten on every change, so toggling checkST quickly rewrites and
            ' reruns the same file each time.
            objTextFile = objFSO.createtextfile((Application.StartupPath & "\viewtoolbar.MCR"), True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If checkST.Checked = True Then
                ' The name from form2.Router_ST.Text goes inside the quotes unchanged.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_ST.Text & ""","""") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_ST.Text & ""","""") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the checkCY handler, driven by checkSB and using form2.Layout_SB and
    ''' form2.Router_SB.
    ''' </summary>
    Private Sub checkSB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkSB.CheckedChanged
        Dim objFSO As Object
        Dim objTextFile As Object
        Dim layername_length As Single
        If Layoutswitch.Checked = True And disable_button_change = False Then
            If checkSB.Checked = True Then
                layername_length = Len(layernames(form2.Layout_SB.Text))
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' Int truncates the Single length before Space uses it; lengths are whole numbers,
                ' so the count is exactly 31 minus the name length.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_SB.Text) & Space(Int(31 - layername_length)) & "360" & Space(1) & "" & 1)
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            Else
                layername_length = Len(layernames(form2.Layout_SB.Text))
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                layout_App.ProcessParameter(3407, layernames(form2.Layout_SB.Text) & Space(Int(31 - layername_length)) & "360" & Space(1) & "" & 0)
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        If Routerswitch.Checked = True Then
            'use macro to make changes in blazerouter
            objFSO = CreateObject("scripting.filesystemobject")
            ' Opening the file with overwrite set to True discards whatever the previous handler
            ' wrote.
            objTextFile = objFSO.createtextfile((Application.StartupPath & "\viewtoolbar.MCR"), True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If checkSB.Checked = True Then
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_SB.Text & ""","""") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_SB.Text & ""","""") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            ' router_App runs the script from the same fixed path it was written to.
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If

    End Sub
    ''' <summary>
    ''' Same flow as the checkCY handler, driven by checkAT and using form2.Layout_AT and
    ''' form2.Router_AT.
    ''' </summary>
    Private Sub checkAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkAT.CheckedChanged
        Dim objFSO As Object
        Dim objTextFile As Object
        Dim layername_length As Single
        If Layoutswitch.Checked = True And disable_button_change = False Then
            If checkAT.Checked = True Then
                layername_length = Len(layernames(form2.Layout_AT.Text))
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' The same fixed-width line is built, ending in state digit 1 because checkAT is
                ' checked.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_AT.Text) & Space(Int(31 - layername_length)) & "360" & Space(1) & "" & 1)
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            Else
                layername_length = Len(layernames(form2.Layout_AT.Text))
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' Unchecking checkAT sends the same line with a final 0 in place of the 1.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_AT.Text) & Space(Int(31 - layername_length)) & "360" & Space(1) & "" & 0)
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        If Routerswitch.Checked = True Then
            'use macro to make changes in blazerouter
            objFSO = CreateObject("scripting.filesystemobject")
            objTextFile = objFSO.createtextfile((Application.StartupPath & "\viewtoolbar.MCR"), True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            ' The Router_AT cell is set to "1" or "0" to match checkAT.Checked.
            If checkAT.Checked = True Then
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_AT.Text & ""","""") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_AT.Text & ""","""") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            ' As in the other handlers, RunMacro is called only after the file has been closed.
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub
End Class
