' Generates a short route from every pin that belongs to a net, running from the pin position by
' the fanout_offset_1X/1Y offsets and ending on layer DRILL_END. It works either in the layout
' program (layout_doc/layout_App) or in the router (router_doc/router_App). The layout paths
' either write a recorded-macro file for each pin and replay it, or send the same command numbers
' through ProcessParameter/ProcessCommand with interactive mode off around each pin. The router
' path writes a script of ExecuteCommand calls for each pin and runs it. The pads checkbox handler
' toggles pad display in whichever program Layoutswitch selects and counts each change in
' Time_used.
Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each pin with a net, writes C:\fanout.mcr with clicks on the pad and an add-route to the
    ''' offset point, runs it, then writes and runs an empty macro in C:\dummy.mcr before moving to
    ''' the next pin.
    ''' </summary>
    Private Sub fanout_autolayout()
        Dim objs
        Dim VIA_Obj
        Dim objTextFile
        Dim objFSO
        Dim PADX
        Dim PADY
        Dim f1
        Dim f2

        ' Only pins whose net is not Nothing are fanned out below.
        objs = layout_doc.GetObjects(PowerPCB.PPcbObjectType.ppcbObjectTypePin, "", True)
        For Each VIA_Obj In objs


            If VIA_Obj.net IsNot Nothing Then
                PADX = VIA_Obj.positionx
                PADY = VIA_Obj.positiony
                ' Route end point: with the pad at (10, 5) and offsets 0.5 and -0.5, f1 = 10.5 and
                ' f2 = 4.5, in millimetres per the SETTING UNIT line.
                f1 = PADX + fanout_offset_1X
                f2 = PADY + fanout_offset_1Y
                objFSO = CreateObject("scripting.filesystemobject")
                ' Passing True overwrites the file, so each pin's macro replaces the previous one
                ' before it is run.
                objTextFile = objFSO.createtextfile("C:\fanout.mcr", True)
                objTextFile.writeline("MACRO Macro1")
                objTextFile.writeline("VERSION 2.0")
                objTextFile.writeline("KEY")
                objTextFile.writeline("DATE 10/20/2004, 22:31")
                objTextFile.writeline("DESCRIPTION ")
                objTextFile.writeline("BEGIN")

                objTextFile.writeline("MODE MOUSEMOVE COMPRESS")
                objTextFile.writeline("MODE PROMPT RECORD")
                objTextFile.writeline("MODE COORDINATE ABSOLUTE")
                objTextFile.writeline("SETTING DRC TRUEOFF")
                objTextFile.writeline("SETTING UNIT MILLIMETER")
                objTextFile.writeline("SETTING PICKRADIUS 1")
                objTextFile.writeline("PARAMETER INTEGER 3701 1 # UndoRedoAvailableParameterID")
                ' The four pointer events on the pad coordinates pick the pin before the route
                ' command starts.
                objTextFile.writeline("POINTER MouseMove " & PADX & " " & PADY)
                objTextFile.writeline("POINTER Button1Down " & PADX & " " & PADY)
                objTextFile.writeline("POINTER Button1Select " & PADX & " " & PADY)
                objTextFile.writeline("POINTER Button1DoubleClick " & PADX & " " & PADY)

                objTextFile.writeline("COMMAND 290 # CLI_ADD_ROUTE")
                objTextFile.writeline("PARAMETER INTEGER 40 30 # QueryDlgParameterID")
                objTextFile.writeline("MODE MOUSEMOVE NOCOMPRESS")
                objTextFile.writeline("PARAMETER INTEGER 3701 0 # UndoRedoAvailableParameterID")
                ' Builds a string such as " l3" when DRILL_END is 3, wrapped in the quotes the
                ' macro line needs.
                objTextFile.writeline("PARAMETER STRING 45 "" l" & DRILL_END & """ # UserModelessCmdParameterID")
                objTextFile.writeline("POINTER MouseMove " & f1 & " " & f2)

                objTextFile.writeline("POINTER Button1Down " & f1 & " " & f2)
                objTextFile.writeline("POINTER Button1Select " & f1 & " " & f2)
                ' The layer parameter comes after the end point is clicked and before CLI_END, so
                ' the route finishes on DRILL_END.
                objTextFile.writeline("PARAMETER INTEGER 12 " & DRILL_END & " # CurrentLayerParameterID")
                objTextFile.writeline("COMMAND 292 # CLI_END")
                objTextFile.writeline("END")
                ' The file is closed before RunMacro so the program reads the complete text.
                objTextFile.close
                layout_App.RunMacro("C:\fanout.mcr", "Macro1")

                objFSO = CreateObject("scripting.filesystemobject")
                objTextFile = objFSO.createtextfile("C:\dummy.mcr", True)
                objTextFile.writeline("MACRO Macro1")
                objTextFile.writeline("VERSION 2.0")
                objTextFile.writeline("KEY")
                objTextFile.writeline("DATE 10/20/2004, 22:31")
                objTextFile.writeline("DESCRIPTION ")
                objTextFile.writeline("BEGIN")
                objTextFile.writeline("END")
                objTextFile.close
                ' Runs a macro with no steps between the fanout macros of consecutive pins.
                layout_App.RunMacro("C:\dummy.mcr", "Macro1")


            End If
        Next
    End Sub

    Private Sub fanout_autorouter()
        Dim objs
        Dim VIA_Obj
        Dim objTextFile
        Dim objFSO
        Dim padx
        Dim pady
        Dim f1
        Dim f2

        ' Same pin walk as the layout version, on the router document.
        objs = router_doc.GetObjects(BlazeRouter.BlazeObjectType.blazeObjectTypePin, "", True)

        For Each VIA_Obj In objs
            If VIA_Obj.net IsNot Nothing Then
                padx = VIA_Obj.positionx
                pady = VIA_Obj.positiony
                f1 = padx + fanout_offset_1X
                f2 = pady + fanout_offset_1Y
                objFSO = CreateObject("scripting.filesystemobject")
                objTextFile = objFSO.createtextfile("C:\fanout.mcr", True)
                ' Coordinates carry an mm suffix; the route starts at the pad, and the cursor
                ' moves to the offset point before a corner is added and routing ends.
                objTextFile.writeline("Application.ExecuteCommand(""Select"", " & padx & "mm, " & pady & "mm)")
                objTextFile.writeline("Application.ExecuteCommand(""Pan To Center"", " & padx & "mm, " & pady & "mm)")
                objTextFile.writeline("Application.ExecuteCommand(""Interactive Route"",  " & padx & "mm, " & pady & "mm)")
                objTextFile.writeline("MainView.MouseMove( " & f1 & "mm, " & f2 & "mm)")
                objTextFile.writeline(" Application.ExecuteCommand(""Add Corner While Routing"")")
                objTextFile.writeline("Application.ExecuteCommand(""Set Layer"", " & DRILL_END & ")")
                objTextFile.writeline(" Application.ExecuteCommand(""End Routing"")")
                objTextFile.close
                ' The script is overwritten and run once per pin under the macro name Macro1.
                router_App.RunMacro("C:\fanout.mcr", "Macro1")
            End If
            ' Enabled at the end of each pass, so from the second pin on, runtime errors in the
            ' loop body skip to the next statement; the handler is switched off after the loop.
            On Error Resume Next
        Next
        On Error GoTo 0
    End Sub


    ''' <summary>
    ''' Sends the route without a macro file: command 290 (CLI_ADD_ROUTE in the macro above) between
    ''' start and end points given as parameter 45, then layer parameter 12 and command 292
    ''' (CLI_END).
    ''' </summary>
    Private Sub fanout_auto2()
        Dim objs
        Dim VIA_Obj
        Dim padx
        Dim pady
        Dim f1
        Dim f2

        objs = layout_doc.GetObjects(PowerPCB.PPcbObjectType.ppcbObjectTypePin, "", True)

        For Each VIA_Obj In objs
            If VIA_Obj.net IsNot Nothing Then
                padx = VIA_Obj.positionx
                pady = VIA_Obj.positiony
                f1 = padx + fanout_offset_1X
                f2 = pady + fanout_offset_1Y
                ' Interactive mode is off only for one pin's commands and restored before the next
                ' pin.
                layout_App.Preference("InteractiveMode") = False

                ' The "s x y" strings give the pad, then the offset point, as the route's start
                ' and end.
                layout_App.ProcessParameter(45, "s " & padx & " " & pady)
                layout_App.ProcessCommand(290)
                layout_App.ProcessParameter(45, "s " & f1 & " " & f2)
                layout_App.ProcessParameter(12, DRILL_END)
                layout_App.ProcessCommand(292)
                layout_App.Preference("InteractiveMode") = True
            End If
        Next

    End Sub
    ''--------------------------------------
    Private Sub CheckBox_Pads_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Pads.CheckedChanged
        Dim objTextFile
        Dim objFSO
        ' Checked sends commands to the layout program; unchecked scripts the router's options
        ' dialog.
        If Layoutswitch.Checked = True Then
            ' When disable_button_change is True the layout program is left unchanged, but
            ' Time_used is still counted below.
            If disable_button_change = False Then
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)
                ' Parameter 3406 gets "343 1" when the box is checked and "343 0" when cleared,
                ' then 3401 is sent with an empty string.
                If (CheckBox_Pads.Checked = True) Then
                    layout_App.ProcessParameter(3406, "343 1")
                Else
                    layout_App.ProcessParameter(3406, "343 0")
                End If
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        Else
            objFSO = CreateObject("scripting.filesystemobject")
            ' The router script sits next to the running executable and is overwritten on each
            ' change.
            objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)

            objTextFile.writeline("Application.OpenOptionsDialog()")
            objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
            ' On the Display tab, the "Visible only" cell for Pad is set to "1" or "0" from the
            ' checkbox before OK applies the dialog.
            objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
            If CheckBox_Pads.Checked = True Then
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Pad"") = ""1""")
            Else
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Pad"") = ""0""")
            End If
            objTextFile.writeline("DlgOptions.Ok.Click()")
            objTextFile.close
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' Time_used is held as a string, so "4" becomes "5"; this runs in both branches, including
        ' when the layout update is suppressed.
        Time_used = CStr(CDbl(Time_used) + 1)
    End Sub


End Class
