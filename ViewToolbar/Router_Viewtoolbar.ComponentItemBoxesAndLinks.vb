' Six checkbox handlers each show or hide one board display item (reference designators, part
' type, attributes, keepouts, top and bottom outlines) in one of two host applications, chosen by
' Layoutswitch. In layout mode a handler sends layout_App a fixed sequence: interactive mode off,
' a command, a parameter whose first token names the item and whose second is 1 or 0 for the box
' state, a closing parameter, then interactive mode back on. Otherwise it writes a macro file in
' the startup folder that sets the item in the options dialog, and runs it through router_App.
' Each checkbox handler then increments the shared Time_used counter in either mode. Two link
' handlers put a target into the shared datalink field and call WebLink, which opens it through
' the shell.
Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

    Private Sub CheckBox_refdes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_refdes.CheckedChanged

        ' Layoutswitch picks the target: when checked, the change goes straight to layout_App
        ' through its command interface; otherwise it is written as a macro for router_App.
        If Layoutswitch.Checked Then
            ' While disable_button_change is set, nothing is sent to layout_App, but Time_used
            ' below is still incremented.
            If Not disable_button_change Then
                ' Interactive mode is switched off for the whole command sequence and restored at
                ' the end; if a call in between throws, the restoring line is skipped.
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                If CheckBox_refdes.Checked Then
                    ' The parameter is an item code and a flag: for this box the code is 524, so
                    ' checking sends "524 1" and unchecking sends "524 0".
                    layout_App.ProcessParameter(3406, "524 1")
                Else
                    layout_App.ProcessParameter(3406, "524 0")
                End If
                ' This call follows the item setting, in the same order in every handler.
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        Else
            Dim objFSO
            Dim objTextFile
            objFSO = CreateObject("scripting.filesystemobject")
            ' Passing True to createtextfile overwrites any earlier viewtoolbar.MCR, so each
            ' change writes a fresh script; all six handlers share this one path.
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            ' The script replays dialog actions in order: open the options dialog, fire the two
            ' routing-option change events, switch to the Display tab, set one cell, then click
            ' OK.
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If CheckBox_refdes.Checked Then
                ' The cell in row "Visible only" and column "Ref. Des." gets "1" or "0" to match
                ' the checkbox.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Ref. Des."") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Ref. Des."") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            ' The file is closed before RunMacro so that the complete script is on disk when
            ' router_App reads it.
            objTextFile.close()
            ' "Macro1" is the entry name passed with the file path; every handler uses the same
            ' name.
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' Time_used is kept as text: it is parsed with CDbl, incremented and written back with
        ' CStr, so "4" becomes "5"; a non-numeric value makes CDbl throw.
        Time_used = CStr(CDbl(Time_used) + 1)
    End Sub
    Private Sub CheckBox_type_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_type.CheckedChanged

        If Layoutswitch.Checked Then
            If Not disable_button_change Then
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                If CheckBox_type.Checked Then
                    ' The item code here is 525, giving "525 1" when checked and "525 0" when
                    ' unchecked.
                    layout_App.ProcessParameter(3406, "525 1")
                Else
                    layout_App.ProcessParameter(3406, "525 0")
                End If
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        Else
            Dim objFSO
            Dim objTextFile
            objFSO = CreateObject("scripting.filesystemobject")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If CheckBox_type.Checked Then
                ' This script matches the other handlers' scripts except for the column, "Part
                ' Type".
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Part Type"") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Part Type"") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = CStr(CDbl(Time_used) + 1)
    End Sub
    Private Sub CheckBox_attributes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_attributes.CheckedChanged

        If Layoutswitch.Checked Then
            If Not disable_button_change Then
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                If CheckBox_attributes.Checked Then
                    ' The item code is 526, so checking the attributes box sends "526 1".
                    layout_App.ProcessParameter(3406, "526 1")
                Else
                    layout_App.ProcessParameter(3406, "526 0")
                End If
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        Else
            Dim objFSO
            Dim objTextFile
            objFSO = CreateObject("scripting.filesystemobject")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If CheckBox_attributes.Checked Then
                ' Only the column name, "Attributes", differs from the sibling scripts.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Attributes"") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Attributes"") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = CStr(CDbl(Time_used) + 1)
    End Sub
    Private Sub CheckBox_keepouts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_keepouts.CheckedChanged

        If Layoutswitch.Checked Then
            If Not disable_button_change Then
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                If CheckBox_keepouts.Checked Then
                    ' The item code is 527; unchecking sends "527 0".
                    layout_App.ProcessParameter(3406, "527 1")
                Else
                    layout_App.ProcessParameter(3406, "527 0")
                End If
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        Else
            Dim objFSO
            Dim objTextFile
            objFSO = CreateObject("scripting.filesystemobject")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If CheckBox_keepouts.Checked Then
                ' The keepout column is named "Keepout" in the Display options grid.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Keepout"") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Keepout"") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")

        End If
        Time_used = CStr(CDbl(Time_used) + 1)
    End Sub
    Private Sub CheckBox_top_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_top.CheckedChanged

        If Layoutswitch.Checked Then
            If Not disable_button_change Then
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                If CheckBox_top.Checked Then
                    ' The top outline uses code 10350, outside the 524–527 run used by the other
                    ' four items.
                    layout_App.ProcessParameter(3406, "10350 1")
                Else
                    layout_App.ProcessParameter(3406, "10350 0")
                End If
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        Else
            Dim objFSO
            Dim objTextFile
            objFSO = CreateObject("scripting.filesystemobject")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If CheckBox_top.Checked Then
                ' The column text "Top Outl." must match the dialog's column heading exactly for
                ' the cell assignment to find it.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Top Outl."") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Top Outl."") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = CStr(CDbl(Time_used) + 1)
    End Sub
    Private Sub CheckBox_bottom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_bottom.CheckedChanged
        If Layoutswitch.Checked Then
            If Not disable_button_change Then
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                If CheckBox_bottom.Checked Then
                    ' The bottom outline uses code 10351, one past the top outline's 10350.
                    layout_App.ProcessParameter(3406, "10351 1")
                Else
                    layout_App.ProcessParameter(3406, "10351 0")
                End If
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        Else
            Dim objFSO
            Dim objTextFile
            objFSO = CreateObject("scripting.filesystemobject")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If CheckBox_bottom.Checked Then
                ' The column is "Bot. Outl."; the rest of the script is the same as in the top
                ' outline handler.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Bot. Outl."") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Bot. Outl."") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' Like the other five handlers, this one counts the change whether or not anything was
        ' sent.
        Time_used = CStr(CDbl(Time_used) + 1)
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' datalink is form state that WebLink reads, so it must be set before the call; here it
        ' takes the value of addlink.
        datalink = addlink
        WebLink()
    End Sub

    Private Sub Mail_link_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Mail_link.LinkClicked
        ' Same pattern with a mailto target, which the shell passes to the registered mail
        ' handler.
        datalink = "mailto:info@vendor.example"
        WebLink()
    End Sub
    ''' <summary>
    ''' Opens whatever datalink currently holds, so callers set that field first.
    ''' </summary>
    Public Sub WebLink()
        Try
            ' Any exception from Process.Start, such as having no handler for the target, is
            ' caught here and does not reach the click handler.
            Process.Start(datalink)
        Catch ex As Exception
            ' Chr(13) + Chr(10) puts the failed target on its own line below the message.
            MsgBox("Unable to open link to:" + Chr(13) + Chr(10) + datalink, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
