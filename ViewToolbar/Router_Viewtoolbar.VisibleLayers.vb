' Keeps a form's layer checkboxes and object-visibility checkboxes in step with a PCB layout
' document and a router. GetVisibleLayers exports the document's miscellaneous ASCII section to
' layerexport.asc in the startup folder. It then reads each layer's VISIBLE flag and the
' VISIBILITY DATA block from that file and sets the checkboxes to match. activate_layer works the
' other way: it takes the layer number in layer_clicked and either sends commands to layout_App or
' writes and runs a viewtoolbar.MCR macro in router_App. The two methods share the
' disable_button_change flag, which GetVisibleLayers raises while it sets checkboxes so that
' activate_layer sends nothing during that time, and last_layer_clicked carries the previous
' router selection from one call to the next.
Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when form2.Query_Layout is checked; otherwise it just clears
    ''' disable_button_change. The parse depends on the export's layout: a first line that may hold
    ''' "250L", then one "LAYER n" header per layer in ascending order, each followed by lines up to
    ''' a "{" line, and later a VISIBILITY DATA block closed by "}". Reading only moves forward, so
    ''' each expected header and marker must be present in that order.
    ''' </summary>
    Public Sub GetVisibleLayers()

        If form2.Query_Layout.Checked = True Then
            ' Only the miscellaneous section is exported, and the layer and visibility blocks read
            ' below come from it; this path must match the one opened further down.
            layout_doc.ExportASCII(Application.StartupPath + "\layerexport.asc", PowerPCB.PPcbASCIISections.ppcbASCIISectionMisc, PowerPCB.PPcbASCIIVersion.ppcbASCIIVerCurrent, PowerPCB.PPcbAttrFlags.ppcbAttrNone)

            ' activate_layer does nothing while this is True, so none of the many Checked changes
            ' below cause commands to be sent; it stays set until the end of the method.
            disable_button_change = True
            ' Every checkbox starts cleared and only layers found with VISIBLE Y are checked again
            ' below, so a layer absent from the export stays unchecked.
            Layer1.Checked = False
            Layer2.Checked = False
            Layer3.Checked = False
            layer4.Checked = False
            Layer5.Checked = False
            Layer6.Checked = False
            Layer7.Checked = False
            Layer8.Checked = False
            Layer9.Checked = False
            Layer10.Checked = False
            Layer11.Checked = False
            Layer12.Checked = False
            Layer13.Checked = False
            Layer14.Checked = False
            Layer15.Checked = False
            Layer16.Checked = False
            Layer17.Checked = False
            Layer18.Checked = False
            layer19.Checked = False
            layer19_2.Checked = False
            layer20.Checked = False
            layer21.Checked = False
            layer22.Checked = False
            layer23.Checked = False
            layer24.Checked = False
            layer25.Checked = False
            layer26.Checked = False
            layer27.Checked = False
            layer28.Checked = False
            layer29.Checked = False
            layer30.Checked = False
            layer31.Checked = False
            layer32.Checked = False
            layer33.Checked = False
            layer34.Checked = False
            layer35.Checked = False
            layer36.Checked = False
            checkCY.Checked = False
            check3d.Checked = False
            checkST.Checked = False
            checkSB.Checked = False
            checkAT.Checked = False
            checkAB.Checked = False
            checkMT.Checked = False
            checkMB.Checked = False
            checkPT.Checked = False
            checkPB.Checked = False
            checkDD.Checked = False

            ' For any unit other than these three, the toggle text is left as it was.
            If layout_doc.unit = PowerPCB.PPcbUnit.ppcbUnitMils Then Units_toggle.Text = "Mils"
            If layout_doc.unit = PowerPCB.PPcbUnit.ppcbUnitInch Then Units_toggle.Text = "Inch"
            If layout_doc.unit = PowerPCB.PPcbUnit.ppcbUnitMetric Then Units_toggle.Text = "mm"

            fsob = CreateObject("scripting.filesystemobject")

            ' Mode 1 opens the text stream for reading.
            myasciifile = fsob.opentextfile(Application.StartupPath + "\layerexport.asc", 1)

            ' Held as a string so it can be compared directly with the header text and with
            ' form2's layer-number textboxes; it is stepped numerically at the end of each pass.
            Dim layercounter As String = "1"
            ' The first line of the export is the only one checked for the layer-count marker.
            line = myasciifile.readline


            'check max allowed layers
            Dim maxlayers As Single = 30
            Dim maxflag As Object = False
            ' A first line containing "250L" raises the limit from 30 to 46 layers and ticks
            ' form2.Max_layer_mode; otherwise that option is cleared. With the limit at 30, layers
            ' 31 to 36 are never read, so their checkboxes stay off.
            If InStr(line, "250L") <> 0 Then
                maxflag = True
                form2.Max_layer_mode.Checked = True
                maxlayers = 46
            Else
                form2.Max_layer_mode.Checked = False
            End If

            'check for visible layers 


            While line <> "*END*     OF ASCII OUTPUT FILE"
                ' This limit is what ends the loop in practice, because after each layer block
                ' line holds the "{" line and the end-marker test never matches. For example, with
                ' maxlayers 30, the loop exits once layercounter becomes "31", before it searches
                ' for LAYER 31.
                If CDbl(layercounter) > maxlayers Then Exit While
                ' Skips forward to this layer's exact header line, e.g. "LAYER 7" when
                ' layercounter is "7"; a header with different spacing does not match.
                While line <> "LAYER " & layercounter
                    line = myasciifile.readline
                End While

                ' The two lines after the header are passed over unchecked, so the VISIBLE flag is
                ' looked for only from the third line on.
                line = myasciifile.readline
                line = myasciifile.readline

                ' Scans the rest of this layer's entry up to the "{" line, and any VISIBLE Y line
                ' in that span marks the layer visible.
                While line <> "{"

                    If line = "VISIBLE Y" Then
                        ' Layer numbers map one-to-one onto the checkboxes, except 19, which sets
                        ' both layer19 and layer19_2 because a single-line If applies to both
                        ' statements after Then. Numbers 37 to 46, reachable only in 250L mode,
                        ' have no numbered checkbox and can match only the form2 fields below.
                        If layercounter = "1" Then Layer1.Checked = True
                        If layercounter = "2" Then Layer2.Checked = True
                        If layercounter = "3" Then Layer3.Checked = True
                        If layercounter = "4" Then layer4.Checked = True
                        If layercounter = "5" Then Layer5.Checked = True
                        If layercounter = "6" Then Layer6.Checked = True
                        If layercounter = "7" Then Layer7.Checked = True
                        If layercounter = "8" Then Layer8.Checked = True
                        If layercounter = "9" Then Layer9.Checked = True
                        If layercounter = "10" Then Layer10.Checked = True
                        If layercounter = "11" Then Layer11.Checked = True
                        If layercounter = "12" Then Layer12.Checked = True
                        If layercounter = "13" Then Layer13.Checked = True
                        If layercounter = "14" Then Layer14.Checked = True
                        If layercounter = "15" Then Layer15.Checked = True
                        If layercounter = "16" Then Layer16.Checked = True
                        If layercounter = "17" Then Layer17.Checked = True
                        If layercounter = "18" Then Layer18.Checked = True
                        If layercounter = "19" Then layer19.Checked = True : layer19_2.Checked = True
                        If layercounter = "20" Then layer20.Checked = True
                        If layercounter = "21" Then layer21.Checked = True
                        If layercounter = "22" Then layer22.Checked = True
                        If layercounter = "23" Then layer23.Checked = True
                        If layercounter = "24" Then layer24.Checked = True
                        If layercounter = "25" Then layer25.Checked = True
                        If layercounter = "26" Then layer26.Checked = True
                        If layercounter = "27" Then layer27.Checked = True
                        If layercounter = "28" Then layer28.Checked = True
                        If layercounter = "29" Then layer29.Checked = True
                        If layercounter = "30" Then layer30.Checked = True
                        If layercounter = "31" Then layer31.Checked = True
                        If layercounter = "32" Then layer32.Checked = True
                        If layercounter = "33" Then layer33.Checked = True
                        If layercounter = "34" Then layer34.Checked = True
                        If layercounter = "35" Then layer35.Checked = True
                        If layercounter = "36" Then layer36.Checked = True
                        ' Each named checkbox is tied to the layer number typed in the matching
                        ' form2 textbox. The match is on text, so "5" matches layer 5 but "05"
                        ' does not, and several boxes may point at the same layer.
                        If layercounter = form2.Layout_CY.Text Then checkCY.Checked = True
                        If layercounter = form2.Layout_3d.Text Then check3d.Checked = True
                        If layercounter = form2.Layout_ST.Text Then checkST.Checked = True
                        If layercounter = form2.Layout_SB.Text Then checkSB.Checked = True
                        If layercounter = form2.Layout_AT.Text Then checkAT.Checked = True
                        If layercounter = form2.Layout_AB.Text Then checkAB.Checked = True
                        If layercounter = form2.Layout_MT.Text Then checkMT.Checked = True
                        If layercounter = form2.Layout_MB.Text Then checkMB.Checked = True
                        If layercounter = form2.Layout_PT.Text Then checkPT.Checked = True
                        If layercounter = form2.Layout_PB.Text Then checkPB.Checked = True
                        If layercounter = form2.Layout_DD.Text Then checkDD.Checked = True
                    End If

                    line = myasciifile.readline
                End While
                ' Converts, adds one and stores the result back as text: "9" becomes 9, then 10,
                ' then "10", which is the form the next header and the comparisons use.
                layercounter = CDbl(layercounter) + 1
            End While

            ' The object-type checkboxes are cleared, then set only for items listed with Y in the
            ' visibility block.
            CheckBox_Pads.Checked = False
            CheckBox_Traces.Checked = False
            CheckBox_Vias.Checked = False
            CheckBox_Copper.Checked = False
            CheckBox_Lines.Checked = False
            CheckBox_Text.Checked = False
            CheckBox_Errors.Checked = False
            CheckBox_top.Checked = False
            CheckBox_bottom.Checked = False
            CheckBox_attributes.Checked = False
            CheckBox_keepouts.Checked = False
            CheckBox_refdes.Checked = False
            CheckBox_type.Checked = False
            ' Reading continues from where the layer scan stopped, so the VISIBILITY DATA block
            ' must come after the last layer read.
            While line <> "VISIBILITY DATA"

                line = myasciifile.readline
            End While
            ' Passes over the line right after the marker before the loop starts testing.
            line = myasciifile.readline
            ' Each pass reads first and then tests, so the closing "}" is itself tested once
            ' before the loop ends. Lines must match exactly, and an item marked N or left out
            ' keeps its checkbox cleared.
            While line <> "}"

                line = myasciifile.readline

                If line = "PADS Y" Then CheckBox_Pads.Checked = True
                If line = "TRACKS Y" Then CheckBox_Traces.Checked = True
                If line = "VIAS Y" Then CheckBox_Vias.Checked = True
                If line = "COPPER Y" Then CheckBox_Copper.Checked = True
                If line = "LINES Y" Then CheckBox_Lines.Checked = True
                If line = "TEXT Y" Then CheckBox_Text.Checked = True
                If line = "ERRORS Y" Then CheckBox_Errors.Checked = True
                If line = "CLUSTER Y" Then
                End If
                If line = "TOP_COMPONENT Y" Then CheckBox_top.Checked = True
                If line = "BOTTOM_COMPONENT Y" Then CheckBox_bottom.Checked = True
                If line = "PLANE_THERMAL Y" Then
                End If
                If line = "ATTRIBUTES Y" Then CheckBox_attributes.Checked = True
                If line = "KEEPOUTS Y" Then CheckBox_keepouts.Checked = True
                If line = "REFDES Y" Then CheckBox_refdes.Checked = True
                If line = "PARTTYPES Y" Then CheckBox_type.Checked = True
                If line = "FIXED_COLOR 3" Then
                End If
            End While
            myasciifile.close()

        End If


        ' Cleared whether or not the query ran, so activate_layer responds again after this call.
        disable_button_change = False
    End Sub

    ''' <summary>
    ''' Acts on layer_clicked, which must be set before the call, and on the Layoutswitch and
    ''' Routerswitch options; if both are checked, both branches run, layout first. Nothing is sent
    ''' while disable_button_change is True, but Time_used is still counted.
    ''' </summary>
    Private Sub activate_layer()

        If Layoutswitch.Checked = True Then
            If Not disable_button_change Then
                Dim lno As Single
                Dim lno_length As Single
                ' Taken before any command is sent; it sets how much padding follows the name in
                ' the 3407 parameter below, so layernames(layer_clicked) must hold the name for
                ' that number.
                lno_length = Len(layernames(layer_clicked))

                ' Interactive mode stays off for the commands that follow and is switched back on
                ' at the end of this branch.
                layout_App.Preference("InteractiveMode") = False
                layout_App.ProcessCommand(131)


                ' With yesswitch checked, all_off runs first and then the clicked layer's checkbox
                ' is set under the guard flag, which makes any nested activate_layer call do
                ' nothing.
                If yesswitch.Checked = True Then
                    all_off()
                    disable_button_change = True
                    ' lno walks from 1 to 36 in step with the checkbox list, so only the box whose
                    ' position equals layer_clicked changes; for example, layer_clicked 19 sets
                    ' layer19 and layer19_2. A value outside 1 to 36 changes no box, and lno ends
                    ' at 37.
                    lno = 1
                    If lno = layer_clicked Then Layer1.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer2.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer3.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer4.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer5.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer6.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer7.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer8.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer9.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer10.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer11.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer12.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer13.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer14.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer15.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer16.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer17.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then Layer18.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer19.Checked = True : layer19_2.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer20.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer21.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer22.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer23.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer24.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer25.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer26.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer27.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer28.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer29.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer30.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer31.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer32.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer33.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer34.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer35.Checked = True
                    lno = lno + 1
                    If lno = layer_clicked Then layer36.Checked = True
                    lno = lno + 1
                    disable_button_change = False

                End If

                ' Pads the name with spaces to 31 characters, then adds "360", a space and "1"; a
                ' 6-character name gets 25 spaces. A name longer than 31 characters would give
                ' Space a negative count, which it rejects.
                layout_App.ProcessParameter(3407, layernames(layer_clicked) & Space(31 - lno_length) & 360 & Space(1) & 1)

                If form2.Active2Front.Checked = True Then
                    ' Sent as "L" followed by the number, e.g. "L4" when layer_clicked is 4.
                    layout_App.ProcessParameter(PowerPCB.PCBPARAMETER.pcbChangeActiveLayerWithPick, "L" & layer_clicked)
                End If

                ' Last parameter of the sequence, sent before interactive mode is turned back on.
                layout_App.ProcessParameter(3401, "")
                layout_App.Preference("InteractiveMode") = True
            End If
        End If
        ' Router path: it does not call all_off. With yesswitch checked it unchecks only the
        ' previous layer's box, then drives the router through a macro file rather than direct
        ' commands.
        If Routerswitch.Checked = True Then

            If Not disable_button_change Then
                Dim lno As Single
                If yesswitch.Checked = True Then
                    disable_button_change = True
                    lno = 1
                    ' Same 1-to-36 walk as the layout path, but matched against
                    ' last_layer_clicked; a value outside 1 to 36 unchecks nothing.
                    If lno = last_layer_clicked Then Layer1.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer2.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer3.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer4.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer5.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer6.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer7.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer8.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer9.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer10.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer11.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer12.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer13.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer14.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer15.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer16.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer17.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then Layer18.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer19.Checked = False : layer19_2.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer20.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer21.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer22.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer23.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer24.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer25.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer26.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer27.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer28.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer29.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer30.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer31.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer32.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer33.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer34.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer35.Checked = False
                    lno = lno + 1
                    If lno = last_layer_clicked Then layer36.Checked = False
                    lno = lno + 1
                End If

                ' The guard is lowered before the macro is written; the macro step sets no
                ' checkboxes.
                disable_button_change = False
                Dim objFSO As Object
                Dim objTextFile As Object
                objFSO = CreateObject("scripting.filesystemobject")
                ' True overwrites any earlier file, so each call writes a fresh macro under the
                ' same name.
                objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
                objTextFile.writeline("Application.OpenOptionsDialog()")

                objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
                objTextFile.writeline("DlgRoutingOptions.OnGapChange()")

                objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")

                ' The macro's colour rows are one higher than the layer number. With
                ' last_layer_clicked 2 and layer_clicked 5, the lines written are Cell(3,"") = "0"
                ' and then Cell(6,"") = "1".
                If yesswitch.Checked = True Then objTextFile.writeline("DlgDisplayOptions.Colors.Cell(" & last_layer_clicked + 1 & ",""" & """" & ") = ""0""")
                objTextFile.writeline("DlgDisplayOptions.Colors.Cell(" & layer_clicked + 1 & ",""" & """" & ") = ""1""")
                If form2.Active2Front.Checked = True Then
                    objTextFile.writeline("MainView.ActiveLayer =" & layer_clicked)
                End If

                ' Written last, so every display change above is in place before the macro clicks
                ' OK.
                objTextFile.writeline("DlgOptions.Ok.Click()")

                ' The file is closed before RunMacro so the router reads the complete text.
                objTextFile.close()

                ' Runs the entry named Macro1 from the file just written.
                router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
                ' Remembered so that the next call with yesswitch checked can clear this layer's
                ' box and colour cell; it is updated only on this router path.
                last_layer_clicked = layer_clicked
            End If
        End If
        ' Counts every call, including those that did nothing because of the guard or because
        ' neither switch was checked.
        Time_used = Time_used + 1

    End Sub
End Class
