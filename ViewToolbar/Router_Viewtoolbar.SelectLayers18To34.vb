Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the active layer to 18. The layout editor takes the layer by name ("L18"), while
    ''' the router takes the bare number through a one-line macro file.
    ''' </summary>
    Private Sub select_L18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L18.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L18")
        End If
        If Me.Routerswitch.Checked = True Then
            ' Creates a new Scripting runtime object on each click. The call fails if that runtime
            ' is not registered on the machine, and the handler stops before anything is written
            ' or counted.
            _txtFSO = CreateObject("scripting.filesystemobject")
            ' Passing True lets createtextfile overwrite the file left by the previous click.
            ' Every handler writes this same file, so it only ever holds the most recent layer.
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            ' The number is joined straight after the equals sign, giving the line
            ' "MainView.ActiveLayer =18".
            _txtFile.writeline("MainView.ActiveLayer =" & 18)
            ' The file is closed before RunMacro so the router reads the finished line and not a
            ' file still held open for writing.
            _txtFile.close()
            ' The path here is built the same way as the one given to createtextfile. If only one
            ' of the two strings is changed, the router runs a stale or missing file. "Macro1" is
            ' the macro the router is asked to run from that file.
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' Counted after both switches on every click, even when neither tool is selected. An
        ' exception from either tool call skips the count.
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Wired to both layer-19 buttons, select_L19 of the 1-18 row and select_L19_2 of the 19-36 row.
    ''' Otherwise it works like select_L18_Click, with "L19" for the layout editor and 19 for the router.
    ''' </summary>
    Private Sub select_L19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L19.Click, select_L19_2.Click
        ' As in select_L18_Click, these are untyped locals, so the file calls on them are
        ' late-bound.
        Dim _txtFSO
        Dim _txtFile
        ' Acts the same whichever of the two wired buttons raised the click. sender is never read,
        ' so both buttons give layer 19.
        If Me.Layoutswitch.Checked = True Then
            ' "L19" here must stay paired with the 19 in the macro line below.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L19")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            ' The & operator turns 19 into text, so the line written is "MainView.ActiveLayer
            ' =19".
            _txtFile.writeline("MainView.ActiveLayer =" & 19)
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' The layer 1 to 17 handlers also raise Time_used, so it totals clicks from every layer
        ' button on the form. A click on either layer-19 button adds one.
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 20; the name string and the macro number must stay
    ''' in step.
    ''' </summary>
    Private Sub select_L20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L20.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            ' Change this name together with the 20 written below. Otherwise the layout editor and
            ' the router land on different layers.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L20")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            ' Replaces whatever file an earlier click left, whichever handler wrote it, so the
            ' router never sees two ActiveLayer lines.
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            _txtFile.writeline("MainView.ActiveLayer =" & 20)
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' Counted once per click, whether one target, both or neither was switched.
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 21.
    ''' </summary>
    Private Sub select_L21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L21.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            ' Reached only when Layoutswitch is checked. With it unchecked, the layout editor
            ' keeps its current layer.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L21")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            ' Writes "MainView.ActiveLayer =21", and the number must match "L21" above.
            _txtFile.writeline("MainView.ActiveLayer =" & 21)
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 22.
    ''' </summary>
    Private Sub select_L22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L22.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            ' An exception here ends the handler early, so the router is not switched to layer 22
            ' either.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L22")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            ' If the start-up folder cannot be written, this late-bound call throws, and the macro
            ' run and the count are both skipped.
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            _txtFile.writeline("MainView.ActiveLayer =" & 22)
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 23.
    ''' </summary>
    Private Sub select_L23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L23.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            ' Runs before the router branch, so with both switches on, the layout editor moves to
            ' "L23" first.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L23")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            _txtFile.writeline("MainView.ActiveLayer =" & 23)
            ' Closing here, before RunMacro, flushes the single line to disk where the router
            ' reads it.
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 24.
    ''' </summary>
    Private Sub select_L24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L24.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            ' Sends "L24" only when Layoutswitch is checked. Otherwise the layout editor is left
            ' alone.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L24")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            _txtFile.writeline("MainView.ActiveLayer =" & 24)
            _txtFile.close()
            ' Runs Macro1 from the file just written, which now holds only the layer-24 line.
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 25.
    ''' </summary>
    Private Sub select_L25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L25.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            ' The layer name here is plain text that the compiler does not check against the
            ' number below, so the two must be kept in step by hand.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L25")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            _txtFile.writeline("MainView.ActiveLayer =" & 25)
            _txtFile.close()
            ' Runs Macro1 from the file just written, which by now holds only the layer-25 line.
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 26.
    ''' </summary>
    Private Sub select_L26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L26.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            ' "L26" pairs with the 26 in the macro line below.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L26")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            _txtFile.writeline("MainView.ActiveLayer =" & 26)
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' One more click is counted, even when neither switch is checked and nothing changed.
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 27.
    ''' </summary>
    Private Sub select_L27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L27.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L27")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            ' & joins 27 as text, giving "MainView.ActiveLayer =27".
            _txtFile.writeline("MainView.ActiveLayer =" & 27)
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' Reached only if the layout call and the router macro both returned without throwing.
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 28.
    ''' </summary>
    Private Sub select_L28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L28.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L28")
        End If
        ' Tested separately from Layoutswitch, so the router is driven whatever the layout switch
        ' says.
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            _txtFile.writeline("MainView.ActiveLayer =" & 28)
            _txtFile.close()
            ' The path string must match the one used by createtextfile two lines above.
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 29.
    ''' </summary>
    Private Sub select_L29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L29.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            ' "L29" here and 29 in the macro line must be edited as a pair.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L29")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            ' Writes "MainView.ActiveLayer =29" as the only line of the file.
            _txtFile.writeline("MainView.ActiveLayer =" & 29)
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 30.
    ''' </summary>
    Private Sub select_L30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L30.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L30")
        End If
        If Me.Routerswitch.Checked = True Then
            ' Creates a new Scripting object for this click, as the other handlers do. It is held
            ' only in this local.
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            _txtFile.writeline("MainView.ActiveLayer =" & 30)
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' Same counter the other layer handlers raise, so it measures total layer clicks, not
        ' clicks on this button.
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 31.
    ''' </summary>
    Private Sub select_L31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L31.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L31")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            _txtFile.writeline("MainView.ActiveLayer =" & 31)
            ' Uses the same file path and macro name as every other handler, so only the layer
            ' number differs between them.
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 32.
    ''' </summary>
    Private Sub select_L32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L32.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            ' Passes the name "L32" straight to the layout editor, with no file involved.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L32")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            ' Writes "MainView.ActiveLayer =32".
            _txtFile.writeline("MainView.ActiveLayer =" & 32)
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' Runs after both targets have been handled, so an exception from either one skips the
        ' count.
        Time_used = Time_used + 1
    End Sub
    ''' <summary>
    ''' Same steps as select_L18_Click for layer 33.
    ''' </summary>
    Private Sub select_L33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L33.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L33")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            _txtFile.writeline("MainView.ActiveLayer =" & 33)
            ' Must follow createtextfile and writeline and come before RunMacro. Moving it later
            ' would hand the router a file that is still open for writing.
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same steps as select_L18_Click for layer 34, the highest layer this toolbar offers.
    ''' </summary>
    Private Sub select_L34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L34.Click
        Dim _txtFSO
        Dim _txtFile
        If Me.Layoutswitch.Checked = True Then
            ' "L34" pairs with the 34 written below.
            layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L34")
        End If
        If Me.Routerswitch.Checked = True Then
            _txtFSO = CreateObject("scripting.filesystemobject")
            _txtFile = _txtFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            ' Writes "MainView.ActiveLayer =34", the largest number any handler here writes.
            _txtFile.writeline("MainView.ActiveLayer =" & 34)
            _txtFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
        ' Last step, reached only if both tool calls returned.
        Time_used = Time_used + 1
    End Sub

End Class
