' Keeps a column of layer check boxes in step with which layers are shown in two external
' applications, chosen by Layoutswitch and Routerswitch. Each box's CheckedChanged handler stores
' its layer number in the shared layer_clicked field and then calls activate_layer or
' deactivate_layer. For Layoutswitch the layer change is a padded row sent to layout_App, and for
' Routerswitch it is a macro file run through router_App. Allbutton_Click and all_off switch every
' layer in one pass, then set the boxes themselves while disable_button_change is True, so the
' handlers skip their per-layer calls. Option Strict Off lets the late-bound calls on the objects
' made by CreateObject compile.
Option Strict Off
Option Explicit On
Partial Public Class Router_Viewtoolbar
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Turns off the one layer held in layer_clicked in each target whose switch is checked, and
	''' runs both branches when both switches are checked. The caller must set layer_clicked first,
	''' as every handler below does. Time_used is kept as a string and goes up by one on each call,
	''' whatever the switches.
	''' </summary>
	Private Sub deactivate_layer()

		Dim length As Single
		' Declared As Object because the scripting file system object is created late-bound with
		' CreateObject.
		Dim objFSO As Object
		Dim objTextFile As Object
		
		If Layoutswitch.Checked = True Then
			' disable_button_change is True while Allbutton_Click or all_off set boxes in bulk, so
			' no single-layer row is sent during those passes.
			If Not(disable_button_change)
				' layernames is indexed by the same 1-based layer number that the handlers store
				' in layer_clicked.
				length = Len(layernames(layer_clicked))
				' Interactive mode is switched off around the command-and-parameter sequence and
				' switched back on at the end. The steps must stay in this order: command 131,
				' then 3407 with the row, then 3401.
				layout_App.Preference("InteractiveMode") = False
				layout_App.ProcessCommand(131)
				' The row pads the layer name with spaces to 31 characters, then appends "360", a
				' space and a state flag, which is "0" here and "1" in Allbutton_Click. For a
				' 5-character name Space(26) is added, so "360" starts at column 32. A name longer
				' than 31 characters makes the count negative, and Space then raises an
				' ArgumentException.
				layout_App.ProcessParameter(3407, layernames(layer_clicked) & Space(31 - length) & "360" & Space(1) & "0")
				layout_App.ProcessParameter(3401, "")
				layout_App.Preference("InteractiveMode") = True
			End If
		End If
		
		If Routerswitch.Checked = True Then
			
			objFSO = CreateObject("scripting.filesystemobject")
			' Passing True to CreateTextFile overwrites any viewtoolbar.MCR already in the startup
			' folder, so each call starts from an empty macro. Allbutton_Click and all_off write
			' to the same file.
			objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
			objTextFile.writeline("Application.OpenOptionsDialog()")
			objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
			objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
			objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
			' Cells are addressed one above the layer number, so layer 3 writes Cell(4,"") = "0".
			' The quoted "0" clears the layer, where Allbutton_Click writes "1".
			objTextFile.writeline("DlgDisplayOptions.Colors.Cell(" & CStr(layer_clicked + 1) & ","""") = ""0""")
			objTextFile.writeline("DlgOptions.Ok.Click()")
			' Closing the stream puts the whole macro text on disk before RunMacro opens the file.
			objTextFile.close()
			router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
		End If

		' CDbl parses the stored string and CStr writes the result back, so Time_used must hold a
		' numeric string.
		Time_used = CStr(CDbl(Time_used) + 1)
		
	End Sub
	

	''' <summary>
	''' Every box handler follows this pattern. It skips when a bulk update has set
	''' disable_button_change, stores the box's layer number in layer_clicked, and calls
	''' activate_layer or deactivate_layer according to the new Checked state. layer_clicked must be
	''' set before the call because deactivate_layer reads it rather than taking a parameter.
	''' </summary>
	Private Sub Layer1_CheckedChanged(sender As Object, e As EventArgs) Handles Layer1.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 1
			If Layer1.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer2_CheckedChanged(sender As Object, e As EventArgs) Handles Layer2.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 2
			If Layer2.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer3_CheckedChanged(sender As Object, e As EventArgs) Handles Layer3.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 3
			If Layer3.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub layer4_CheckedChanged(sender As Object, e As EventArgs) Handles layer4.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 4
			If layer4.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer5_CheckedChanged(sender As Object, e As EventArgs) Handles Layer5.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 5
			If Layer5.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer6_CheckedChanged(sender As Object, e As EventArgs) Handles Layer6.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 6
			If Layer6.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer7_CheckedChanged(sender As Object, e As EventArgs) Handles Layer7.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 7
			If Layer7.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer8_CheckedChanged(sender As Object, e As EventArgs) Handles Layer8.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 8
			If Layer8.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer9_CheckedChanged(sender As Object, e As EventArgs) Handles Layer9.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 9
			If Layer9.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer10_CheckedChanged(sender As Object, e As EventArgs) Handles Layer10.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 10
			If Layer10.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer11_CheckedChanged(sender As Object, e As EventArgs) Handles Layer11.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 11
			If Layer11.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer12_CheckedChanged(sender As Object, e As EventArgs) Handles Layer12.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 12
			If Layer12.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If

	End Sub

	Private Sub Layer13_CheckedChanged(sender As Object, e As EventArgs) Handles Layer13.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 13
			If Layer13.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
		
	End Sub

	Private Sub Layer14_CheckedChanged(sender As Object, e As EventArgs) Handles Layer14.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 14
			If Layer14.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer15_CheckedChanged(sender As Object, e As EventArgs) Handles Layer15.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 15
			If Layer15.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer16_CheckedChanged(sender As Object, e As EventArgs) Handles Layer16.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 16
			If Layer16.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer17_CheckedChanged(sender As Object, e As EventArgs) Handles Layer17.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 17
			If Layer17.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer18_CheckedChanged(sender As Object, e As EventArgs) Handles Layer18.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 18
			If Layer18.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer19_CheckedChanged(sender As Object, e As EventArgs) Handles layer19.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 19
			If layer19.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	''' <summary>
	''' layer19_2 shares layer number 19 with layer19, so both boxes drive the same layer, and the
	''' bulk routines set both together.
	''' </summary>
	Private Sub Layer19_2_CheckedChanged(sender As Object, e As EventArgs) Handles layer19_2.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 19
			If layer19_2.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub


	Private Sub Layer20_CheckedChanged(sender As Object, e As EventArgs) Handles layer20.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 20
			If layer20.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer21_CheckedChanged(sender As Object, e As EventArgs) Handles layer21.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 21
			If layer21.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer22_CheckedChanged(sender As Object, e As EventArgs) Handles layer22.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 22
			If layer22.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer23_CheckedChanged(sender As Object, e As EventArgs) Handles layer23.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 23
			If layer23.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer24_CheckedChanged(sender As Object, e As EventArgs) Handles layer24.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 24
			If layer24.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer25_CheckedChanged(sender As Object, e As EventArgs) Handles layer25.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 25
			If layer25.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer26_CheckedChanged(sender As Object, e As EventArgs) Handles layer26.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 26
			If layer26.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer27_CheckedChanged(sender As Object, e As EventArgs) Handles layer27.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 27
			If layer27.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
		
	End Sub

	Private Sub Layer28_CheckedChanged(sender As Object, e As EventArgs) Handles layer28.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 28
			If layer28.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub

	Private Sub Layer29_CheckedChanged(sender As Object, e As EventArgs) Handles layer29.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 29
			If layer29.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer30_CheckedChanged(sender As Object, e As EventArgs) Handles layer30.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 30
			If layer30.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer31_CheckedChanged(sender As Object, e As EventArgs) Handles layer31.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 31
			If layer31.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer32_CheckedChanged(sender As Object, e As EventArgs) Handles layer32.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 32
			If layer32.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer33_CheckedChanged(sender As Object, e As EventArgs) Handles layer33.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 33
			If layer33.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer34_CheckedChanged(sender As Object, e As EventArgs) Handles layer34.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 34
			If layer34.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer35_CheckedChanged(sender As Object, e As EventArgs) Handles layer35.CheckedChanged
		If Not(disable_button_change)
			layer_clicked = 35
			If layer35.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	Private Sub Layer36_CheckedChanged(sender As Object, e As EventArgs) Handles layer36.CheckedChanged
		If Not(disable_button_change)
				layer_clicked = 36
			If layer36.Checked = True Then
				Call activate_layer()
			Else
				Call deactivate_layer()
			End If
		End If
	End Sub
	
	''' <summary>
	''' Turns every layer on in one pass. For Layoutswitch it sends one "1" row per layer from 1 to
	''' layer_count inside a single 131 … 3401 sequence. For Routerswitch it writes a macro that
	''' sets cells 2 to 19. It then ticks the matching boxes.
	''' </summary>
	Private Sub Allbutton_Click(sender As Object, e As EventArgs) Handles Allbutton.Click
		Dim length As Single
		Dim objFSO As Object
		Dim objTextFile As Object
		' layer_number is an Object, so the loops and increments below are late-bound. It is
		' reused after the loops as a plain counter.
		Dim layer_number As Object
		
		' Set before any box changes, so the Layer box handlers fired by the ticks below return at
		' once instead of calling activate_layer for each box.
		disable_button_change = True
		NOswitch.Checked = True
		
		If Layoutswitch.Checked = True Then
			layout_App.Preference("InteractiveMode") = False
			layout_App.ProcessCommand(131)
			' layer_count bounds the layout loop and must not exceed the entries in layernames.
			' With layer_count 0 no rows are sent, but 131 and 3401 still are.
			For layer_number = 1 To layer_count
				length = Len(layernames(layer_number))
				layout_App.ProcessParameter(3407, layernames(layer_number) & Space(31 - length) & "360" & Space(1) & "1")
				' Time_used rises by one per layer here, so a click with 10 layout layers adds 10,
				' and the router loop adds 18 more.
				Time_used = CStr(CDbl(Time_used) + 1)
			Next layer_number
			layout_App.ProcessParameter(3401, "")
			layout_App.Preference("InteractiveMode") = True
		End If

		If Routerswitch.Checked = True Then
			
			objFSO = CreateObject("scripting.filesystemobject")
			objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
			objTextFile.writeline("Application.OpenOptionsDialog()")
			objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
			objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
			objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
			
			' The router path always covers layers 1 to 18, whatever the value of layer_count.
			For layer_number = 1 To 18
				' Because + binds tighter than &, layer_number + 1 is computed before
				' concatenation. Layer 1 writes Cell(2,"") = "1" and layer 18 writes Cell(19,"") =
				' "1".
				objTextFile.writeline("DlgDisplayOptions.Colors.Cell(" & layer_number + 1 & ","""") = ""1""")
				Time_used = CStr(CDbl(Time_used) + 1)
			Next layer_number
			objTextFile.writeline("DlgOptions.Ok.Click()")
			objTextFile.close()
			router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")
			' layer_count is forced to 18 after the router macro. This bounds the box pass below
			' and also the layout loops of later calls.
			layer_count = 18
		End If
		
		' Each block ticks one box only while its layer number is within layer_count. With
		' layer_count 18, layer_number reaches 19 at the layer19 block, the test fails, and boxes
		' 19 to 36 keep their state.
		layer_number = 1
		If (layer_number <= layer_count) Then Layer1.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer2.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer3.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer4.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer5.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer6.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer7.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer8.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer9.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer10.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer11.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer12.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer13.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer14.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer15.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer16.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer17.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer18.Checked = True
		layer_number = layer_number + 1
		' Layer 19 has two boxes, layer19 and layer19_2, and both are ticked together.
		If (layer_number <= layer_count) Then
			layer19.Checked = True
			layer19_2.Checked = True
		End If
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer20.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer21.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer22.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer23.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer24.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer25.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer26.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer27.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer28.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer29.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer30.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer31.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer32.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer33.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer34.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer35.Checked = True
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer36.Checked = True
		layer_number = layer_number + 1
		' Cleared only after every box is set, so later user clicks reach the per-layer handlers
		' again.
		disable_button_change = false
		
	End Sub
	
	''' <summary>
	''' all_off leaves layout_App with interactive mode off and no 3401 sent. This handler finishes
	''' that sequence; without these two lines layout_App would stay non-interactive.
	''' </summary>
	Private Sub Nonebutton_Click(sender As Object, e As EventArgs) Handles Nonebutton.Click
		Call all_off()
		If Layoutswitch.Checked = True Then
			layout_App.ProcessParameter(3401, "")
			layout_App.Preference("InteractiveMode") = True
		End If
	End Sub

	''' <summary>
	''' Mirrors Allbutton_Click with state "0". It sends a "0" row for layers 1 to layer_count,
	''' writes a router macro that clears cells 2 to 19, and unticks the boxes while
	''' disable_button_change is True. It does not send 3401 or restore InteractiveMode, so its
	''' callers must do both. Unlike Allbutton_Click, it leaves Time_used unchanged.
	''' </summary>
	Private Sub all_off()
		Dim length As Single
		Dim objFSO As Object
		Dim objTextFile As Object
		Dim layer_number As Object
		
		disable_button_change = true
		
		If Layoutswitch.Checked = True Then
			layout_App.Preference("InteractiveMode") = False
			layout_App.ProcessCommand(131)
			' The row uses the same 31-character padding as deactivate_layer, so every name up to
			' layer_count must be at most 31 characters.
			For layer_number = 1 To layer_count
				length = Len(layernames(layer_number))
				layout_App.ProcessParameter(3407, layernames(layer_number) & Space(31 - length) & "360" & Space(1) & "0")
			Next layer_number
		End If

		If Routerswitch.Checked = True Then
			
			objFSO = CreateObject("scripting.filesystemobject")
			objTextFile = objFSO.createtextfile(Application.StartupPath & "\viewtoolbar.MCR", True)
			objTextFile.writeline("Application.OpenOptionsDialog()")
			objTextFile.writeline("DlgRoutingOptions.OnAmplitudeChange()")
			objTextFile.writeline("DlgRoutingOptions.OnGapChange()")
			objTextFile.writeline("DlgOptions.ActiveTab = ""Display""")
			
			For layer_number = 1 To 18
				' layer_number + 1 is evaluated before concatenation, so cells 2 to 19 are set to
				' "0".
				objTextFile.writeline("DlgDisplayOptions.Colors.Cell(" & layer_number + 1 & ","""") = ""0""")
			Next layer_number
			objTextFile.writeline("DlgOptions.Ok.Click()")
			objTextFile.close()
			router_App.RunMacro(Application.StartupPath & "\viewtoolbar.MCR", "Macro1")

			' Forces layer_count to 18 as Allbutton_Click does, so only boxes 1 to 18 are unticked
			' below.
			layer_count = 18
		End If
		
		' Boxes past layer_count keep their state, and layer19 and layer19_2 are cleared together.
		layer_number = 1
		If (layer_number <= layer_count) Then Layer1.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer2.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer3.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer4.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer5.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer6.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer7.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer8.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer9.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer10.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer11.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer12.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer13.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer14.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer15.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer16.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer17.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then Layer18.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then
			layer19.Checked = False
			layer19_2.Checked = False
		End If
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer20.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer21.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer22.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer23.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer24.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer25.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer26.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer27.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer28.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer29.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer30.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer31.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer32.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer33.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer34.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer35.Checked = False
		layer_number = layer_number + 1
		If (layer_number <= layer_count) Then layer36.Checked = False
		layer_number = layer_number + 1
		' Re-enables the per-layer handlers only after all boxes are cleared.
		disable_button_change = False
	End Sub
	
	''' <summary>
	''' Acts only when yesswitch becomes checked; unchecking it does nothing. It resets
	''' last_layer_clicked to 0, turns every layer off through all_off, and then sends 3401 and
	''' restores InteractiveMode, as Nonebutton_Click does.
	''' </summary>
	Private Sub yesswitch_CheckedChanged(sender As Object, e As EventArgs) Handles yesswitch.CheckedChanged
		If yesswitch.Checked Then
			last_layer_clicked = 0
			Call all_off()
			If Layoutswitch.Checked = True Then
				layout_App.ProcessParameter(3401, "")
				layout_App.Preference("InteractiveMode") = True
			End If
		End If
	End Sub

End Class
