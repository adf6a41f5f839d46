' Mirrors five layer checkboxes on the toolbar into the external applications held in layout_App
' and router_App. Each CheckedChanged handler first updates layout_App, but only when Layoutswitch
' is checked and disable_button_change is False, by sending a fixed-width parameter string that
' ends in 1 when the box is checked and 0 when it is cleared. Then, when Routerswitch is checked,
' the handler writes a small macro file next to the executable and has router_App run it, which
' sets the matching display colour cell to "1" or "0". Layer names are looked up through
' layernames using the text boxes on form2. Router names are read directly from form2.
Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

#Region "Layer Selections"

    ''' <summary>
    ''' Runs on every change of checkAB, including changes made by code. The layout and router
    ''' blocks are independent, so with both switches checked the layout update happens first and
    ''' the macro runs second.
    ''' </summary>
    Private Sub checkAB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkAB.CheckedChanged
        ' disable_button_change suppresses only the layout update. The router block below does not
        ' test it, so a change made while the flag is set still rewrites and runs the macro.
        If Layoutswitch.Checked = True AndAlso disable_button_change = False Then
            If checkAB.Checked = True Then
                ' Len returns a whole number, so storing it in a Single and passing it to Space
                ' below involves no rounding.
                Dim layername_length As Single
                'calculate length of string
                layername_length = Len(layernames(form2.Layout_AB.Text))
                'calculations to adjust for pad length to display correctly
                layout_App.Preference("InteractiveMode") = False
                ' Interactive mode is off for the whole command sequence and is turned back on
                ' only after parameter 3401. With no Try/Finally, an exception from ProcessCommand
                ' or ProcessParameter leaves the preference False.
                layout_App.ProcessCommand(131)
                ' Pads the looked-up layer name to 31 characters, then appends "360", one space
                ' and the state flag. For a 3-character name such as "TOP", Space(28) gives "TOP",
                ' 28 spaces and "360 1", 36 characters in all. A name of 32 or more characters
                ' hands Space a negative count, which raises ArgumentException.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_AB.Text) & Space(31 - layername_length) _
                & "360" & Space(1) & "1")
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            Else
                ' Same sequence as the checked branch; only the final flag differs, "0" instead of
                ' "1".
                Dim layername_length As Single
                'calculate length of string
                layername_length = Len(layernames(form2.Layout_AB.Text))
                'calculations to adjust for pad length to display correctly
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                layout_App.ProcessParameter(3407, layernames(form2.Layout_AB.Text) & Space(31 - layername_length) _
                & "360" & Space(1) & "0")
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        ' Runs whether or not the layout branch ran, so the router side can be driven on its own.
        If Routerswitch.Checked = True Then
            Dim objFSO, objTextFile As Object
            ' The file system object is late bound through Object, so the method calls below are
            ' resolved at run time rather than checked at compile time.
            objFSO = CreateObject("scripting.filesystemobject", "")
            ' Passing True overwrites any earlier viewtoolbar.MCR. Every handler in this region
            ' reuses this one file, so each macro run carries only the latest change.
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            ' The macro opens the options dialog, calls the two routing-option handlers, switches
            ' to the Display tab, sets one colour cell and confirms with OK, written in that
            ' order.
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If checkAB.Checked = True Then
                ' Writes a line of the form DlgDisplayOptions.Colors.Cell("X","") = "1", where X
                ' is the text of form2.Router_AB. Doubled quotes in the literals become single
                ' quotes in the file.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_AB.Text & """,""""" & ") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_AB.Text & """,""""" & ") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            ' Closing before RunMacro makes sure every written line is in the file before
            ' router_App opens it by path under the name "Macro1".
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub

    ''' <summary>
    ''' Same flow as checkAB_CheckedChanged, driven by checkMT, with form2.Layout_MT used for the
    ''' layer lookup and form2.Router_MT used for the colour cell.
    ''' </summary>
    Private Sub checkMT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkMT.CheckedChanged
        If Layoutswitch.Checked = True AndAlso disable_button_change = False Then
            If checkMT.Checked = True Then
                Dim layername_length As Single
                'calculate length of string
                layername_length = Len(layernames(form2.Layout_MT.Text))
                'calculations to adjust for pad length to display correctly
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' Same padding rule as in the AB handler: the name is padded to 31 characters, and
                ' a name of 32 or more characters makes Space raise ArgumentException.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_MT.Text) & Space(31 - layername_length) _
                & "360" & Space(1) & "1")
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            Else
                Dim layername_length As Single
                'calculate length of string
                layername_length = Len(layernames(form2.Layout_MT.Text))
                'calculations to adjust for pad length to display correctly
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                layout_App.ProcessParameter(3407, layernames(form2.Layout_MT.Text) & Space(31 - layername_length) _
                & "360" & Space(1) & "0")
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        ' Like the other handlers, this block does not test disable_button_change.
        If Routerswitch.Checked = True Then
            Dim objFSO, objTextFile As Object
            objFSO = CreateObject("scripting.filesystemobject", "")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If checkMT.Checked = True Then
                ' The colour cell value follows checkMT: "1" when checked, "0" when cleared.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_MT.Text & """,""""" & ") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_MT.Text & """,""""" & ") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            ' Overwrites and reruns the shared viewtoolbar.MCR. Rapid successive checkbox changes
            ' therefore each write and run their own version of the file.
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub

    ''' <summary>
    ''' Same flow again for checkMB, reading form2.Layout_MB and form2.Router_MB.
    ''' </summary>
    Private Sub checkMB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkMB.CheckedChanged
        If Layoutswitch.Checked = True AndAlso disable_button_change = False Then
            If checkMB.Checked = True Then
                Dim layername_length As Single
                'calculate length of string
                layername_length = Len(layernames(form2.Layout_MB.Text))
                'calculations to adjust for pad length to display correctly
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' Pads the MB layer name to 31 characters before "360" and the flag; the same
                ' ArgumentException applies to names over 31 characters.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_MB.Text) & Space(31 - layername_length) _
                & "360" & Space(1) & "1")
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            Else
                Dim layername_length As Single
                'calculate length of string
                layername_length = Len(layernames(form2.Layout_MB.Text))
                'calculations to adjust for pad length to display correctly
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                layout_App.ProcessParameter(3407, layernames(form2.Layout_MB.Text) & Space(31 - layername_length) _
                & "360" & Space(1) & "0")
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        ' Rebuilds the same five-step macro, differing only in the colour cell name and value.
        If Routerswitch.Checked = True Then
            Dim objFSO, objTextFile As Object
            objFSO = CreateObject("scripting.filesystemobject", "")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If checkMB.Checked = True Then
                ' The cell name comes from form2.Router_MB, and the value follows checkMB.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_MB.Text & """,""""" & ") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_MB.Text & """,""""" & ") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub

    ''' <summary>
    ''' Same flow for checkPT, reading form2.Layout_PT and form2.Router_PT.
    ''' </summary>
    Private Sub checkPT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkPT.CheckedChanged
        If Layoutswitch.Checked = True AndAlso disable_button_change = False Then
            If checkPT.Checked = True Then
                Dim layername_length As Single
                'calculate length of string
                layername_length = Len(layernames(form2.Layout_PT.Text))
                'calculations to adjust for pad length to display correctly
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' With an 8-character layer name, Space(23) brings the name to 31 characters, and
                ' "360 1" or "360 0" follows.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_PT.Text) & Space(31 - layername_length) _
                & "360" & Space(1) & "1")
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            Else
                Dim layername_length As Single
                'calculate length of string
                layername_length = Len(layernames(form2.Layout_PT.Text))
                'calculations to adjust for pad length to display correctly
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                layout_App.ProcessParameter(3407, layernames(form2.Layout_PT.Text) & Space(31 - layername_length) _
                & "360" & Space(1) & "0")
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        ' Runs after the layout block when both switches are checked, so layout_App is updated
        ' before router_App.
        If Routerswitch.Checked = True Then
            Dim objFSO, objTextFile As Object
            objFSO = CreateObject("scripting.filesystemobject", "")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If checkPT.Checked = True Then
                ' The cell name comes from form2.Router_PT, and the value follows checkPT.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_PT.Text & """,""""" & ") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_PT.Text & """,""""" & ") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub

    ''' <summary>
    ''' The last handler in the region follows the same flow for checkPB, reading form2.Layout_PB
    ''' and form2.Router_PB.
    ''' </summary>
    Private Sub checkPB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkPB.CheckedChanged
        If Layoutswitch.Checked = True AndAlso disable_button_change = False Then
            If checkPB.Checked = True Then
                Dim layername_length As Single
                'calculate length of string
                layername_length = Len(layernames(form2.Layout_PB.Text))
                'calculations to adjust for pad length to display correctly
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' Same fixed-width layout: the name is padded to 31 characters, then "360", a
                ' space and the flag.
                layout_App.ProcessParameter(3407, layernames(form2.Layout_PB.Text) & Space(31 - layername_length) _
                & "360" & Space(1) & "1")
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            Else
                Dim layername_length As Single
                'calculate length of string
                layername_length = Len(layernames(form2.Layout_PB.Text))
                'calculations to adjust for pad length to display correctly
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                layout_App.ProcessParameter(3407, layernames(form2.Layout_PB.Text) & Space(31 - layername_length) _
                & "360" & Space(1) & "0")
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        ' Rewrites the shared macro file that the other four handlers also use.
        If Routerswitch.Checked = True Then
            Dim objFSO, objTextFile As Object
            objFSO = CreateObject("scripting.filesystemobject", "")
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If checkPB.Checked = True Then
                ' The cell name comes from form2.Router_PB, and the value follows checkPB.
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_PB.Text & """,""""" & ") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_PB.Text & """,""""" & ") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close()
            ' Runs only after the file is closed, so router_App reads the complete macro.
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub

#End Region

End Class
