' Makes the layer chosen on any of seventeen toolbar buttons the active layer in one or both
' external design programs. Each handler checks Layoutswitch and, if it is ticked, passes the
' layer name straight to layout_App. It then checks Routerswitch and, if that is ticked, writes a
' one-line script to viewtoolbar.MCR in the startup folder and has router_App run it. Both
' switches can be ticked at once, so one click can drive both programs, layout first. Every click
' adds one to the shared Time_used counter, whatever the switches are set to.
Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The L1 to L17 handlers differ only in the layer they name. Any change to the flow below must
    ''' be copied into all seventeen to keep them consistent.
    ''' </summary>
    Private Sub select_L1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L1.Click
        ' The layout side takes the layer as text made from "L" and the number, so this button
        ' sends "L1". Nothing is written to disk on this path.
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L1")

        ' This check does not depend on the layout check above. With both switches off, the
        ' handler only updates the counter.
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            ' FileSystemObject is late bound through CreateObject. Its members are resolved at run
            ' time, so a misspelled member name shows up as a run-time error rather than a build
            ' error.
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            ' Passing True lets CreateTextFile replace any viewtoolbar.MCR left by an earlier
            ' click. The file therefore holds only the current command instead of a growing list
            ' of them.
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            ' The concatenation gives the line "MainView.ActiveLayer =1". The router side receives
            ' the layer as a bare number, unlike the "L1" text sent to the layout side.
            TF.writeline("MainView.ActiveLayer =" + CStr(1))
            ' The file is closed before RunMacro so that the line is written out before router_App
            ' reads the file.
            TF.close()
            ' router_App gets the path just written along with the entry name "Macro1". That name
            ' has to match what router_App expects to find in the file.
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        ' This runs after both branches and outside either check. It therefore counts button
        ' clicks, not layer changes actually sent to a program.
        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Same flow as select_L1_Click for layer 2: "L2" goes to layout_App and "MainView.ActiveLayer
    ''' =2" goes to router_App.
    ''' </summary>
    Private Sub select_L2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L2.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L2")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            ' Every handler writes to this same file, so the last click decides what it contains.
            ' Clicks are handled one at a time on the form's thread, so one handler cannot
            ' overwrite another's file between its write and its run.
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(2))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Layer 3 follows the same order: layout first, then the script is written, closed and run.
    ''' </summary>
    Private Sub select_L3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L3.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L3")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(3))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' For layer 4, the text "L4" and the number 4 have to stay in step with each other. A mismatch
    ''' would make the two programs show different layers.
    ''' </summary>
    Private Sub select_L4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L4.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L4")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(4))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Layer 5 handler. The layout and router calls are not wrapped in error handling, so a failure
    ''' in either call stops the handler before Time_used is incremented.
    ''' </summary>
    Private Sub select_L5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L5.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L5")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(5))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    Private Sub select_L6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L6.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L6")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(6))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Layer 7 handler. The router script is only created when Routerswitch is ticked, so
    ''' viewtoolbar.MCR may not exist until a router click has been made.
    ''' </summary>
    Private Sub select_L7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L7.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L7")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(7))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    Private Sub select_L8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L8.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L8")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(8))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Layer 9 is the last single-digit layer, so its script line is "MainView.ActiveLayer =9".
    ''' </summary>
    Private Sub select_L9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L9.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L9")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(9))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' From this button on, the layer number has two digits. The layout text is "L10" and the
    ''' script line is "MainView.ActiveLayer =10", because CStr(10) gives "10" with no padding.
    ''' </summary>
    Private Sub select_L10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L10.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L10")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            ' The number is given as an integer literal and turned into text here, so the script
            ' line never contains quotes around the layer.
            TF.writeline("MainView.ActiveLayer =" + CStr(10))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    Private Sub select_L11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L11.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L11")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(11))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Layer 12 handler, identical in shape. Only the "L12" text and the number 12 change.
    ''' </summary>
    Private Sub select_L12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L12.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L12")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(12))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    Private Sub select_L13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L13.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L13")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(13))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Layer 14 handler. Both programs get the request in the same click, one straight after the
    ''' other, so no state is kept between clicks except the file and Time_used.
    ''' </summary>
    Private Sub select_L14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L14.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L14")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(14))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    Private Sub select_L15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L15.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L15")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(15))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Layer 16 handler. As in the others, the layout call runs first, so a failing layout call
    ''' keeps the router from being updated on that click.
    ''' </summary>
    Private Sub select_L16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L16.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L16")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            TF.writeline("MainView.ActiveLayer =" + CStr(16))
            TF.close()
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        Time_used = Time_used + 1
    End Sub

    ''' <summary>
    ''' Layer 17 is the highest layer this toolbar offers. Adding a layer means adding a handler
    ''' like this one, with a matching button that its Handles clause names.
    ''' </summary>
    Private Sub select_L17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles select_L17.Click
        If Layoutswitch.Checked = True Then layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L17")
        If Routerswitch.Checked = True Then
            Dim appPath As String = Application.StartupPath + "\viewtoolbar.MCR"
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim TF
            TF = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)
            ' This writes "MainView.ActiveLayer =17", the largest layer value these handlers send
            ' to router_App.
            TF.writeline("MainView.ActiveLayer =" + CStr(17))
            TF.close()
            ' The entry name "Macro1" is the same for all seventeen handlers. Only the file's one
            ' line changes from button to button.
            Call router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")
        End If

        ' This counts the seventeenth button's clicks in the same shared total as all the other
        ' buttons. The total does not record which layer was picked.
        Time_used = Time_used + 1
    End Sub

End Class
