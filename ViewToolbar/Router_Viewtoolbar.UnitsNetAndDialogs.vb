' Toolbar handlers that work on one of two host applications, chosen by the Layoutswitch checkbox.
' When it is checked, they act on the layout side directly: setting layout_doc.unit, reading
' layout_doc objects, or passing a numeric command to layout_App.ProcessCommand. When it is
' unchecked, they write a short script to viewtoolbar.MCR in the startup folder and run it as
' "Macro1" through router_App.RunMacro. Each router action overwrites that same file, so only the
' most recent script survives. Some handlers also add one to the shared Time_used counter, which
' is stored as a string.
Option Strict Off

Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the unit chosen in Units_toggle to the active host. Text other than "mm", "Mils" or
    ''' "Inch" changes nothing, but Time_used is still incremented at the end.
    ''' </summary>
    Private Sub Units_toggle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Units_toggle.SelectedIndexChanged
        If Layoutswitch.Checked = True Then
            If Units_toggle.Text = "mm" Then
                ' On the layout side, "mm" maps to the metric unit value and the other two entries
                ' map to their matching units.
                layout_doc.unit = PowerPCB.PPcbUnit.ppcbUnitMetric
            ElseIf Units_toggle.Text = "Mils" Then
                layout_doc.unit = PowerPCB.PPcbUnit.ppcbUnitMils
            ElseIf Units_toggle.Text = "Inch" Then
                layout_doc.unit = PowerPCB.PPcbUnit.ppcbUnitInch
            End If
        Else
            If Units_toggle.Text = "mm" Then
                ' macro_path is built here, but the calls below repeat the same path expression.
                Dim macro_path As String = Application.StartupPath & "\viewtoolbar.MCR"
                Dim oFSO, oFile
                oFSO = CreateObject("scripting.filesystemobject")
                ' The True argument makes CreateTextFile replace any earlier script. The file is
                ' closed before RunMacro so the router reads the finished contents.
                oFile = oFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
                ' The script opens the options dialog, triggers the two routing-option change
                ' handlers, switches to the General tab, sets DesignUnits and confirms with OK.
                ' Later lines depend on the dialog this line opens.
                oFile.writeline("Application.OpenOptionsDialog()")
                oFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
                oFile.writeline("DlgRoutingOptions.OnGapChange()")
                oFile.writeline("DlgOptions.ActiveTab = ""General""")
                oFile.writeline("DlgGeneralOptions.DesignUnits = ""Millimeters""")
                oFile.writeline("DlgOptions.Ok.Click()")
                oFile.close()

                ' The router runs the entry named "Macro1" from the file just written.
                router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")

            ElseIf Units_toggle.Text = "Mils" Then
                ' Same script as the "mm" branch; only the DesignUnits value differs.
                Dim macro_path As String = Application.StartupPath & "\viewtoolbar.MCR"
                Dim oFSO, oFile
                oFSO = CreateObject("scripting.filesystemobject")
                oFile = oFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
                oFile.writeline("Application.OpenOptionsDialog()")
                oFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
                oFile.writeline("DlgRoutingOptions.OnGapChange()")
                oFile.writeline("DlgOptions.ActiveTab = ""General""")
                oFile.writeline("DlgGeneralOptions.DesignUnits = ""Mils""")
                oFile.writeline("DlgOptions.Ok.Click()")
                oFile.close()
                router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
            ElseIf Units_toggle.Text = "Inch" Then
                Dim macro_path As String = Application.StartupPath & "\viewtoolbar.MCR"
                Dim oFSO, oFile
                oFSO = CreateObject("scripting.filesystemobject")
                oFile = oFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
                oFile.writeline("Application.OpenOptionsDialog()")
                oFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
                oFile.writeline("DlgRoutingOptions.OnGapChange()")
                oFile.writeline("DlgOptions.ActiveTab = ""General""")
                ' The toolbar text "Inch" becomes the dialog value "Inches", and "mm" becomes
                ' "Millimeters".
                oFile.writeline("DlgGeneralOptions.DesignUnits = ""Inches""")
                oFile.writeline("DlgOptions.Ok.Click()")
                oFile.close()
                router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
            End If

        End If
        ' Runs in both modes, whether or not any unit was applied.
        Time_used = CStr(CDbl(Time_used) + 1)

    End Sub

    ''' <summary>
    ''' Works out which layers carry routing for the selected objects and mirrors that onto the
    ''' Layer1 to Layer18 checkboxes. It does nothing in router mode. Any abort happens before the
    ''' checkboxes change, so they keep their previous state.
    ''' </summary>
    Private Sub Net_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Net_select.Click

        Dim a, temp As Object
        ' Indexes 0 to 18 are used directly as layer numbers, and only 1 to 18 are copied to
        ' checkboxes.
        Dim layer_select(18) As Boolean
        Dim num As Object
        ' Counts the selected objects of a handled type, so a selection holding only other object
        ' types is reported as empty.
        num = 0
        Dim i As Object

        If Layoutswitch.Checked = True Then
            Dim objmultiple As Object
            ' Every object the call returns is inspected, and an empty collection ends the handler
            ' with a message.
            objmultiple = layout_doc.GetObjects(PowerPCB.PPcbObjectType.ppcbObjectTypeAll, "", True)
            If objmultiple.count = 0 Then
                MsgBox("No Net,Route Or Pin Selected")
                Exit Sub
            Else
                For Each temp In objmultiple

                    ' A route segment is expanded through its own Connections. The pin, net and
                    ' connection branches go through the owning net instead.
                    If temp.ObjectType = PowerPCB.PPcbObjectType.ppcbObjectTypeRouteSegment Then
                        num = num + 1

                        ' More than 40 connections stops the whole handler, even if earlier
                        ' objects were fine.
                        If temp.Connections.count > 40 Then
                            MsgBox("Maximum Connection Limit Set At 40")
                            Exit Sub
                        End If

                        For Each a In temp.Connections

                            For Each i In a.RouteSegments
                                ' A layer is marked once any segment on any connection uses it;
                                ' marking it again changes nothing.
                                layer_select(i.layer) = True
                            Next i

                        Next a

                    ElseIf temp.ObjectType = PowerPCB.PPcbObjectType.ppcbObjectTypeNet Then
                        ' A net-type object without a Net aborts the whole scan instead of being
                        ' skipped.
                        If Not temp.Net Is Nothing Then
                            num = num + 1

                            For Each a In temp.Net.Connections
                                ' The count is checked before the first segment of the net is
                                ' read, so an oversized net marks no layers.
                                If temp.Net.Connections.count > 40 Then
                                    MsgBox("Maximum Connection Limit Set At 40")
                                    Exit Sub
                                End If

                                For Each i In a.RouteSegments
                                    layer_select(i.layer) = True
                                Next i

                            Next a
                        Else
                            MsgBox("No Net On Selected Object")
                            Exit Sub
                        End If
                    ElseIf temp.ObjectType = PowerPCB.PPcbObjectType.ppcbObjectTypePin Then
                        ' Pins contribute every layer used anywhere on their net, not just the
                        ' layer the pin sits on.
                        If Not temp.Net Is Nothing Then
                            num = num + 1

                            If temp.Net.Connections.count > 40 Then
                                MsgBox("Maximum Connection Limit Set At 40")
                                Exit Sub
                            End If

                            For Each a In temp.Net.Connections
                                For Each i In a.RouteSegments
                                    layer_select(i.layer) = True
                                Next i

                            Next a
                        Else
                            MsgBox("No Net On Selected Object")
                            Exit Sub
                        End If
                    ElseIf temp.ObjectType = PowerPCB.PPcbObjectType.ppcbObjectTypeConnection Then
                        ' Connections are handled like pins: the whole owning net is scanned.
                        If Not temp.Net Is Nothing Then
                            num = num + 1

                            If temp.Net.Connections.count > 40 Then
                                MsgBox("Maximum Connection Limit Set At 40")
                                Exit Sub
                            End If

                            For Each a In temp.Net.Connections
                                For Each i In a.RouteSegments
                                    layer_select(i.layer) = True
                                Next i

                            Next a
                        Else
                            MsgBox("No Net On Selected Object")
                            Exit Sub
                        End If
                    End If

                Next
                ' Reached when the selection held no route segment, net, pin or connection.
                If num = 0 Then
                    MsgBox("No Net,Route Or Pin Selected")
                    Exit Sub
                End If

                ' Each checkbox is set either way, which clears layers from an earlier selection.
                ' For example, a pin whose net has segments on layers 1 and 3 leaves only Layer1
                ' and Layer3 checked.
                If layer_select(1) = True Then
                    Layer1.Checked = True
                Else
                    Layer1.Checked = False
                End If

                If layer_select(2) = True Then
                    Layer2.Checked = True
                Else
                    Layer2.Checked = False
                End If

                If layer_select(3) = True Then
                    Layer3.Checked = True
                Else
                    Layer3.Checked = False
                End If

                If layer_select(4) = True Then
                    layer4.Checked = True
                Else
                    layer4.Checked = False
                End If

                If layer_select(5) = True Then
                    Layer5.Checked = True
                Else
                    Layer5.Checked = False
                End If

                If layer_select(6) = True Then
                    Layer6.Checked = True
                Else
                    Layer6.Checked = False
                End If

                If layer_select(7) = True Then
                    Layer7.Checked = True
                Else
                    Layer7.Checked = False
                End If

                If layer_select(8) = True Then
                    Layer8.Checked = True
                Else
                    Layer8.Checked = False
                End If

                If layer_select(9) = True Then
                    Layer9.Checked = True
                Else
                    Layer9.Checked = False
                End If

                If layer_select(10) = True Then
                    Layer10.Checked = True
                Else
                    Layer10.Checked = False
                End If

                If layer_select(11) = True Then
                    Layer11.Checked = True
                Else
                    Layer11.Checked = False
                End If

                If layer_select(12) = True Then
                    Layer12.Checked = True
                Else
                    Layer12.Checked = False
                End If

                If layer_select(13) = True Then
                    Layer13.Checked = True
                Else
                    Layer13.Checked = False
                End If

                If layer_select(14) = True Then
                    Layer14.Checked = True
                Else
                    Layer14.Checked = False
                End If

                If layer_select(15) = True Then
                    Layer15.Checked = True
                Else
                    Layer15.Checked = False
                End If

                If layer_select(16) = True Then
                    Layer16.Checked = True
                Else
                    Layer16.Checked = False
                End If

                If layer_select(17) = True Then
                    Layer17.Checked = True
                Else
                    Layer17.Checked = False
                End If

                If layer_select(18) = True Then
                    Layer18.Checked = True
                Else
                    Layer18.Checked = False
                End If
                ' Counted only after a scan that completes and updates the checkboxes.
                Time_used = CStr(CDbl(Time_used) + 1)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Acts only in layout mode; the router branch is empty.
    ''' </summary>
    Private Sub Pour_manager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pour_manager.Click

        If Layoutswitch.Checked = True Then
            ' The numeric command identifier is passed to the layout application unchanged.
            layout_App.ProcessCommand(182)
        Else
        End If
    End Sub

    ''' <summary>
    ''' Layout mode sends a numeric command. Router mode writes a script that opens the options
    ''' dialog on its Display tab.
    ''' </summary>
    Private Sub Display_colors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Display_colors.Click
        If Layoutswitch.Checked = True Then
            layout_App.ProcessCommand(131)
        Else
            Dim macro_path As String = Application.StartupPath & "\viewtoolbar.MCR"
            Dim oFSO, oFile
            oFSO = CreateObject("scripting.filesystemobject")
            oFile = oFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            oFile.writeline("Application.OpenOptionsDialog()")
            ' The tab is chosen after the dialog is opened, and the dialog is left open for the
            ' user.
            oFile.writeline("DlgOptions.ActiveTab = ""Display""")
            oFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub

    ''' <summary>
    ''' Layout mode sends a numeric command. Router mode opens the view-nets dialog through a
    ''' one-line script.
    ''' </summary>
    Private Sub View_colors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View_colors.Click

        If Layoutswitch.Checked = True Then
            layout_App.ProcessCommand(86)
        Else
            Dim macro_path As String = Application.StartupPath & "\viewtoolbar.MCR"
            Dim oFSO, oFile
            oFSO = CreateObject("scripting.filesystemobject")
            oFile = oFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            oFile.writeline("Application.OpenViewNetsDialog()")
            oFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")

        End If
    End Sub

    ''' <summary>
    ''' Find has no router action; clicking it in router mode does nothing.
    ''' </summary>
    Private Sub Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Find.Click
        If Layoutswitch.Checked = True Then
            layout_App.ProcessCommand(65)
        Else
        End If
    End Sub

    ''' <summary>
    ''' Layout mode sends a numeric command. Router mode opens the properties dialog through a
    ''' generated script.
    ''' </summary>
    Private Sub Design_Rules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Design_Rules.Click
        If Layoutswitch.Checked = True Then
            layout_App.ProcessCommand(261)
        Else
            Dim macro_path As String = Application.StartupPath & "\viewtoolbar.MCR"
            Dim oFSO, oFile
            oFSO = CreateObject("scripting.filesystemobject")
            oFile = oFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            oFile.writeline("Application.OpenPropertiesDialog()")
            oFile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If
    End Sub

    ''' <summary>
    ''' Layer definition is offered only in layout mode; the router branch is empty.
    ''' </summary>
    Private Sub Layer_def_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Layer_def.Click
        If Layoutswitch.Checked = True Then
            layout_App.ProcessCommand(144)
        Else
        End If
    End Sub

End Class
