' Connects this toolbar form to a running layout application and a running router through
' automation objects, and keeps the layer buttons and splash controls in step with them. When the
' layout application opens a document, the handler shows a loading splash, calls GetVisibleLayers
' and then Enable_layers, which enables layer buttons up to the electrical layer count and caches
' the document's layer names. Turning Routerswitch on attaches to a running router, enables every
' layer button and shows the router's unit. Each Quit handler resets the shared panel and splash
' state, unchecks its switch and sets its application and document to Nothing, which detaches the
' WithEvents handlers.
Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

    Private Sub Enable_layers()
        ' Only the electrical layer count decides which buttons are enabled; the total LayerCount
        ' read further down is used just for the name list.
        layer_count = layout_doc.ElectricalLayerCount
        ' count is the 1-based number of the button being tested; each block compares it with
        ' layer_count and then adds one, so the blocks must stay in button-number order.
        Dim count As Single = 1
        ' When All_Layers_Active on form2 is checked, the layer count is ignored and the Else
        ' branch enables all 36 positions.
        If form2.All_Layers_Active.Checked = False Then

            ' Example: with layer_count 4, Layer1 to layer4 pass (1 to 4 are all <= 4), count
            ' reaches 5 at Layer5, and that button and every later one is disabled; a count of 0
            ' disables all of them.
            If layer_count >= count Then
                Layer1.Enabled = True
            Else : Layer1.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer2.Enabled = True
            Else
                Layer2.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer3.Enabled = True
            Else
                Layer3.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer4.Enabled = True
            Else
                layer4.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer5.Enabled = True
            Else
                Layer5.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer6.Enabled = True
            Else
                Layer6.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer7.Enabled = True
            Else
                Layer7.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer8.Enabled = True
            Else
                Layer8.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer9.Enabled = True
            Else
                Layer9.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer10.Enabled = True
            Else
                Layer10.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer11.Enabled = True
            Else
                Layer11.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer12.Enabled = True
            Else
                Layer12.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer13.Enabled = True
            Else
                Layer13.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer14.Enabled = True
            Else
                Layer14.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer15.Enabled = True
            Else
                Layer15.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer16.Enabled = True
            Else
                Layer16.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer17.Enabled = True
            Else
                Layer17.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                Layer18.Enabled = True
            Else
                Layer18.Enabled = False
            End If
            count = count + 1

            ' layer19 and layer19_2 share position 19, so both follow one test; any extra button
            ' for a layer number has to be set inside the block for that number.
            If layer_count >= count Then
                layer19.Enabled = True
                layer19_2.Enabled = True
            Else
                layer19.Enabled = False
                layer19_2.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer20.Enabled = True
            Else
                layer20.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer21.Enabled = True
            Else
                layer21.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer22.Enabled = True
            Else
                layer22.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer23.Enabled = True
            Else
                layer23.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer24.Enabled = True
            Else
                layer24.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer25.Enabled = True
            Else
                layer25.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer26.Enabled = True
            Else
                layer26.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer27.Enabled = True
            Else
                layer27.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer28.Enabled = True
            Else
                layer28.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer29.Enabled = True
            Else
                layer29.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer30.Enabled = True
            Else
                layer30.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer31.Enabled = True
            Else
                layer31.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer32.Enabled = True
            Else
                layer32.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer33.Enabled = True
            Else
                layer33.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer34.Enabled = True
            Else
                layer34.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer35.Enabled = True
            Else
                layer35.Enabled = False
            End If
            count = count + 1

            If layer_count >= count Then
                layer36.Enabled = True
            Else
                layer36.Enabled = False
            End If
            count = count + 1
        Else
            ' Same buttons as the counted branch, including both position-19 buttons, all enabled
            ' unconditionally.
            Layer1.Enabled = True
            Layer2.Enabled = True
            Layer3.Enabled = True
            layer4.Enabled = True
            Layer5.Enabled = True
            Layer6.Enabled = True
            Layer7.Enabled = True
            Layer8.Enabled = True
            Layer9.Enabled = True
            Layer10.Enabled = True
            Layer11.Enabled = True
            Layer12.Enabled = True
            Layer13.Enabled = True
            Layer14.Enabled = True
            Layer15.Enabled = True
            Layer16.Enabled = True
            Layer17.Enabled = True
            Layer18.Enabled = True
            layer19.Enabled = True
            layer19_2.Enabled = True
            layer20.Enabled = True
            layer21.Enabled = True
            layer22.Enabled = True
            layer23.Enabled = True
            layer24.Enabled = True
            layer25.Enabled = True
            layer26.Enabled = True
            layer27.Enabled = True
            layer28.Enabled = True
            layer29.Enabled = True
            layer30.Enabled = True
            layer31.Enabled = True
            layer32.Enabled = True
            layer33.Enabled = True
            layer34.Enabled = True
            layer35.Enabled = True
            layer36.Enabled = True
        End If
        ' LayerCount can be larger than the electrical count, so names are cached for every
        ' document layer, not only for the enabled buttons.
        numDocLayers = layout_doc.LayerCount
        ' Shrinking to one slot first drops names left from an earlier document, so each entry's
        ' index equals its layer number; slot 0 is only a placeholder.
        ReDim Preserve layernames(0)
        layernames(0) = ""
        Dim I_Lay2 As Object
        ' The array grows by one slot per pass. With LayerCount 3, layernames ends with indices 0
        ' to 3 holding "", then the names of layers 1, 2 and 3; with 0 layers the body never runs
        ' and only slot 0 remains.
        For I_Lay2 = 1 To numDocLayers
            ReDim Preserve layernames(CInt(I_Lay2))
            layernames(CInt(I_Lay2)) = layout_doc.LayerName(CInt(I_Lay2))
        Next
    End Sub
    ''' <summary>
    ''' Checking the switch tries to attach to the router; unchecking it, or a failed attach that
    ''' unchecks it, releases the router objects.
    ''' </summary>
    Private Sub Routerswitch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Routerswitch.CheckedChanged
        If Routerswitch.Checked = True Then

            'Connecting to a running Router Application, if available
            On Error GoTo 1
            ' GetObject with no path attaches only to an instance that is already running under
            ' this class name and does not start one; any failure jumps to label 1.
            router_App = GetObject(, "blazerouter.Application")

            router_doc = router_App.ActiveDocument

            ' These four controls are disabled while the router is connected; nothing in this
            ' handler or in router_App_quit enables them again.
            Find.Enabled = False
            Layer_def.Enabled = False
            Pour_manager.Enabled = False
            Net_select.Enabled = False
            Toggle1_button.Visible = True
            Toggle2_button.Visible = True
            PictureBox1.Visible = False
            Title_label.Visible = False
            Mail_link.Visible = False


            ' Unlike Enable_layers, the router path does not consult any layer count, so every
            ' layer button is enabled.
            Layer1.Enabled = True
            Layer2.Enabled = True
            Layer3.Enabled = True
            layer4.Enabled = True

            Layer1.Enabled = True
            Layer5.Enabled = True
            Layer6.Enabled = True
            Layer7.Enabled = True
            Layer8.Enabled = True
            Layer9.Enabled = True
            Layer10.Enabled = True
            Layer11.Enabled = True
            Layer12.Enabled = True
            Layer13.Enabled = True
            Layer14.Enabled = True
            Layer15.Enabled = True
            Layer16.Enabled = True
            Layer17.Enabled = True
            Layer18.Enabled = True
            layer19.Enabled = True
            layer19_2.Enabled = True
            layer20.Enabled = True
            layer21.Enabled = True
            layer22.Enabled = True
            layer23.Enabled = True
            layer24.Enabled = True
            layer25.Enabled = True
            layer26.Enabled = True
            layer27.Enabled = True
            layer28.Enabled = True
            layer29.Enabled = True
            layer30.Enabled = True
            layer31.Enabled = True
            layer32.Enabled = True
            layer33.Enabled = True
            layer34.Enabled = True
            layer35.Enabled = True
            layer36.Enabled = True
            ' Only these three units are mapped; for any other value Units_toggle keeps the text
            ' it already had.
            If router_doc.Unit = BlazeRouter.BlazeUnitType.blazeUnitMils Then
                Units_toggle.Text = "Mils"
            End If

            If router_doc.Unit = BlazeRouter.BlazeUnitType.blazeUnitInch Then
                Units_toggle.Text = "Inch"
            End If

            If router_doc.Unit = BlazeRouter.BlazeUnitType.blazeUnitMetric Then
                Units_toggle.Text = "mm"
            End If

            ' Error trapping stops here, so a router with no design open, whose unit cannot be read,
            ' also shows the connection message.
            On Error GoTo 0
            Exit Sub
1:          PictureBox1.Visible = True
            Title_label.Visible = True
            Mail_link.Visible = True

            Toggle1_button.Visible = False
            Toggle2_button.Visible = False
            ' For a checkbox or radio-button control, this change raises CheckedChanged again, and
            ' that call runs the Else branch, clearing router_App and router_doc before the
            ' message box appears.
            Routerswitch.Checked = False
            MsgBox("Could Not connect to a running Pads Router Application")

        Else
            ' router_App_quit handles router_App.Quit, so setting the WithEvents field to Nothing
            ' also detaches that handler.
            router_App = Nothing
            router_doc = Nothing



        End If
    End Sub
    ''' <summary>
    ''' The layout_doc parameter hides the class-level field only inside this method; Enable_layers
    ''' reads the class-level layout_doc, not the document passed to this event.
    ''' </summary>
    Private Sub layout_App_OpenDocument(ByVal layout_doc As PowerPCB.Document) Handles layout_App.OpenDocument
        Toggle1_button.Visible = False
        Toggle2_button.Visible = False
        PictureBox1.Visible = True
        Title_label.Visible = True
        Mail_link.Visible = True
        Title_label.Text = "Loading Please Wait"
        ' GetVisibleLayers runs before Enable_layers while the splash shows the loading text; the
        ' toolbar comes back only after both have returned.
        GetVisibleLayers()
        Enable_layers()

        Toggle1_button.Visible = True
        Toggle2_button.Visible = True
        PictureBox1.Visible = False
        Title_label.Visible = False
        Mail_link.Visible = False
        ' Puts back the normal title, which was replaced by the loading text at the start of this
        ' handler.
        Title_label.Text = Titlename
    End Sub
    ''' <summary>
    ''' Late-bound count of all document layers, set in Enable_layers and used there as the upper
    ''' bound of the name loop.
    ''' </summary>
    Private numDocLayers As Object
    ''' <summary>
    ''' Runs when the layout application quits: it returns the form to its unconnected state so that
    ''' nothing further uses the released objects.
    ''' </summary>
    Private Sub layout_App_quit() Handles layout_App.Quit
        ' PanelShown 0 and moving Panel3, Panel4 and Panel5 back to (0, 72) reset which panel the
        ' form treats as shown; router_App_quit does the same reset.
        PanelShown = 0

        Panel3.Location = New Point(0, 72)
        Panel4.Location = New Point(0, 72)

        Panel5.Location = New Point(0, 72)
        Toggle1_button.Visible = False
        Toggle2_button.Visible = False
        PictureBox1.Visible = True
        Title_label.Visible = True
        Mail_link.Visible = True
        Layoutswitch.Checked = False
        ' Clearing layout_App detaches layout_App_OpenDocument and this handler, so a later
        ' connection starts with fresh objects.
        layout_App = Nothing
        layout_doc = Nothing

    End Sub

    ''' <summary>
    ''' Router counterpart of layout_App_quit; it resets the same shared panel and splash state.
    ''' </summary>
    Private Sub router_App_quit() Handles router_App.Quit
        PanelShown = 0

        Panel3.Location = New Point(0, 72)
        Panel4.Location = New Point(0, 72)

        Panel5.Location = New Point(0, 72)
        Toggle1_button.Visible = False
        Toggle2_button.Visible = False
        PictureBox1.Visible = True
        Title_label.Visible = True
        Mail_link.Visible = True
        ' For a checkbox or radio-button control, unchecking runs Routerswitch_CheckedChanged,
        ' whose Else branch already clears both router fields, so the next two lines repeat that
        ' for any other case.
        Routerswitch.Checked = False
        router_App = Nothing
        router_doc = Nothing

    End Sub


End Class
