' Keeps two external applications in step with the DD layer checkbox and saves the toolbar's
' settings when the form closes. The Layoutswitch and Routerswitch checkboxes choose which
' application a checkDD change updates, and both can be updated by one change. The layout
' application gets a command and two parameters, sent while interactive mode is off. The router
' application gets a macro file that is written to the startup folder and then run. On closing,
' the form writes its state and the fields and checkboxes of form2 to the ini file in a fixed
' order.
Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

    Private Sub checkDD_CheckedChanged(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles checkDD.CheckedChanged
        If Layoutswitch.Checked Then
            If checkDD.Checked = True Then
                ' When disable_button_change is set, checking or clearing the box sends nothing to
                ' the layout application.
                If disable_button_change = False Then
                    ' The name is looked up in layernames by the text of form2.Layout_DD and
                    ' padded with spaces to 31 columns before 360 and the flag are appended. For
                    ' example, a 5-character name gets 26 spaces.
                    Dim layername_length As Single = Len(layernames(form2.Layout_DD.Text))
                    ' Interactive mode is off only while the command and its two parameters are
                    ' sent, and it is set back to True at the end.
                    layout_App.Preference("InteractiveMode") = False
                    layout_App.ProcessCommand(131)
                    layout_App.ProcessParameter(3407, layernames(form2.Layout_DD.Text) & Space(31 - layername_length) & 360 & Space(1) & 1)
                    layout_App.ProcessParameter(3401, "")
                    layout_App.Preference("InteractiveMode") = True
                End If
            Else
                If disable_button_change = False Then
                    Dim layername_length As Single = Len(layernames(form2.Layout_DD.Text))
                    layout_App.Preference("InteractiveMode") = False
                    layout_App.ProcessCommand(131)
                    ' This is the same sequence as the checked branch, except that the trailing
                    ' flag is 0 instead of 1.
                    layout_App.ProcessParameter(3407, layernames(form2.Layout_DD.Text) & Space(31 - layername_length) & 360 & Space(1) & 0)
                    layout_App.ProcessParameter(3401, "")
                    layout_App.Preference("InteractiveMode") = True
                End If
            End If
        End If

        If Routerswitch.Checked Then
            ' The macro overwrites viewtoolbar.MCR in the startup folder on each change and is
            ' then run as Macro1.
            Dim fso As Object = CreateObject("scripting.filesystemobject")
            Dim myinifile As Object = fso.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
            myinifile.writeline("Application.OpenOptionsDialog()")
            myinifile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
            myinifile.writeline("DlgRoutingOptions.OnGapChange()")
            myinifile.writeline("DlgOptions.ActiveTab = ""Display""")
            ' The colour cell for the layer named in form2.Router_DD is set to "1" when the box is
            ' checked and to "0" when it is not.
            If checkDD.Checked = True Then
                myinifile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_DD.Text & """,""" & """) = ""1""")
            Else
                myinifile.writeline("DlgDisplayOptions.Colors.Cell(""" & form2.Router_DD.Text & """,""" & """) = ""0""")
            End If
            myinifile.writeline("DlgOptions.Ok.Click()")
            ' The file is closed before RunMacro, so the whole script is written out before the
            ' macro runs.
            myinifile.close()
            router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
        End If

    End Sub

    Private Sub Router_Viewtoolbar_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        fsob = CreateObject("scripting.filesystemobject")
        ' The second argument to createtextfile lets it replace the existing ini file each time
        ' the form closes.
        myinifile = fsob.createtextfile(ini_filepath, 1)

        myinifile.writeline("V,1.2, Pads ViewBar Ini File")
        myinifile.writeline("")

        ' Each section is a marker line followed by its values, so whatever reads this file
        ' depends on this exact order.
        myinifile.writeline("*Timer*")
        myinifile.writeline(Time_used)

        myinifile.writeline("*Adds*")
        myinifile.writeline(addnumber)

        myinifile.writeline("*Position*")
        myinifile.writeline(Me.Location.X)
        myinifile.writeline(Me.Location.Y)

        ' Three groups of eleven fields follow with no separator: labels, then layout names, then
        ' router names, each in the order CY, 3D, ST, SB, AT, AB, MT, MB, PT, PB, DD.
        myinifile.writeline("*Layernames*")
        myinifile.writeline(form2.LABEL_CY.Text)
        myinifile.writeline(form2.LABEL_3D.Text)
        myinifile.writeline(form2.LABEL_ST.Text)
        myinifile.writeline(form2.LABEL_SB.Text)
        myinifile.writeline(form2.LABEL_AT.Text)
        myinifile.writeline(form2.LABEL_AB.Text)
        myinifile.writeline(form2.LABEL_MT.Text)
        myinifile.writeline(form2.LABEL_MB.Text)
        myinifile.writeline(form2.LABEL_PT.Text)
        myinifile.writeline(form2.LABEL_PB.Text)
        myinifile.writeline(form2.LABEL_DD.Text)

        myinifile.writeline(form2.Layout_CY.Text)
        myinifile.writeline(form2.Layout_3d.Text)
        myinifile.writeline(form2.Layout_ST.Text)
        myinifile.writeline(form2.Layout_SB.Text)
        myinifile.writeline(form2.Layout_AT.Text)
        myinifile.writeline(form2.Layout_AB.Text)
        myinifile.writeline(form2.Layout_MT.Text)
        myinifile.writeline(form2.Layout_MB.Text)
        myinifile.writeline(form2.Layout_PT.Text)
        myinifile.writeline(form2.Layout_PB.Text)
        myinifile.writeline(form2.Layout_DD.Text)

        myinifile.writeline(form2.Router_CY.Text)
        myinifile.writeline(form2.Router_3d.Text)
        myinifile.writeline(form2.Router_ST.Text)
        myinifile.writeline(form2.Router_SB.Text)
        myinifile.writeline(form2.Router_AT.Text)
        myinifile.writeline(form2.Router_AB.Text)
        myinifile.writeline(form2.Router_MT.Text)
        myinifile.writeline(form2.Router_MB.Text)
        myinifile.writeline(form2.Router_PT.Text)
        myinifile.writeline(form2.Router_PB.Text)
        myinifile.writeline(form2.Router_DD.Text)

        myinifile.writeline("*Checkboxes*")
        ' Each checkbox is written as the literal text True or False, one per line.
        If form2.Query_Layout.Checked = True Then
            myinifile.writeline("True")
        Else
            myinifile.writeline("False")
        End If
        If form2.Active2Front.Checked = True Then
            myinifile.writeline("True")
        Else
            myinifile.writeline("False")
        End If
        If form2.All_Layers_Active.Checked = True Then
            myinifile.writeline("True")
        Else
            myinifile.writeline("False")
        End If
        If form2.Max_layer_mode.Checked = True Then
            myinifile.writeline("True")
        Else
            myinifile.writeline("False")
        End If

        myinifile.close()

        ' The layout references are released only after the ini file is closed.
        layout_App = Nothing
        layout_doc = Nothing
    End Sub

End Class
