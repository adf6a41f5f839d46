Imports System.IO

''' <summary>
''' The Router switch's jobs, through the form as the program opens it, against the router program
''' stand-in: the macros it received and ran, and what it reports afterwards.
''' </summary>
Public Class RouterTests
    Implements IDisposable

    ''' <summary>
    ''' Fanout macros are written to this fixed path, and the Fanout helper expects it in the
    ''' RunMacro line. Dispose deletes the file.
    ''' </summary>
    Private Const FanoutPath As String = "C:\fanout.mcr"
    ''' <summary>
    ''' Each test gets its own temporary design files, because xUnit creates a new instance of the
    ''' class for every test.
    ''' </summary>
    Private ReadOnly designPath As String = Path.GetTempFileName()
    Private ReadOnly layoutPath As String = Path.GetTempFileName()
    ''' <summary>
    ''' The form is kept in a field so that Dispose can close it even when a test fails before
    ''' reaching its end.
    ''' </summary>
    Private f As Router_Viewtoolbar

    ''' <summary>
    ''' In millimetres; selected: two pins with a net, one pin without, a via; one pin not selected.
    ''' </summary>
    Private Shared ReadOnly Board As String() =
        {"UNIT Metric", "PIN GND 5.5 7 S", "PIN VCC 10 20 S", "PIN - 1 1 S", "PIN GND 30 30", "VIA GND 40 40 S"}

    ''' <summary>
    ''' ROUTER_DESIGN points at designPath, and connecting succeeds only while a design is there.
    ''' Tests that clear the variable or delete the file see the connection fail.
    ''' </summary>
    Public Sub New()
        File.Delete(IniPath)
        Environment.SetEnvironmentVariable("ROUTER_DESIGN", designPath)
        ForgetHosts()
    End Sub

    ''' <summary>
    ''' Environment variables apply to the whole process, so both are cleared here to keep them from
    ''' reaching later tests.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing Then f.Close()
        Environment.SetEnvironmentVariable("ROUTER_DESIGN", Nothing)
        Environment.SetEnvironmentVariable("LAYOUT_DESIGN", Nothing)
        File.Delete(designPath)
        File.Delete(layoutPath)
        File.Delete(FanoutPath)
        File.Delete(IniPath)
    End Sub

    ''' <summary>Opens the toolbar and switches Router on against Board.</summary>
    Private Function Attached() As String()
        ' The design is written before the switch is turned on, because connecting needs it. The
        ' result is everything printed while switching on.
        File.WriteAllLines(designPath, Board)
        f = Open()
        Return Printed(Sub() f.Routerswitch.Checked = True)
    End Function

    ''' <summary>
    ''' router_doc is private, so it is read by name. Checking the document's unit directly shows
    ''' what the router was set to, which the list's text alone would not show.
    ''' </summary>
    Private Function RouterUnit() As BlazeRouter.BlazeUnitType
        Return CType(Field(f, "router_doc"), BlazeRouter.Document).Unit
    End Function

    ''' <summary>What the stand-in prints on running the macro file holding these statements.</summary>
    Private Shared Function Ran(file As String, ParamArray statements As String()) As String()
        ' For example, Ran("a.mcr", "X") gives "router: RunMacro(a.mcr, Macro1)" followed by
        ' "router:   X". Each statement is indented two spaces further than the RunMacro line.
        Return {"router: RunMacro(" & file & ", Macro1)"}.Concat(statements.Select(Function(s) "router:   " & s)).ToArray()
    End Function

    ''' <summary>The options-dialog macro: these settings on the given tab, then Ok.</summary>
    Private Shared Function OptionsDialog(tab As String, ParamArray settings As String()) As String()
        ' Every options macro opens the dialog, fires the amplitude and gap change handlers,
        ' selects the tab, applies the settings in the given order and presses Ok. A setting out
        ' of order would fail the comparison.
        Return Ran(MacroPath, {"Application.OpenOptionsDialog()", "DlgRoutingOptions.OnAmplitudeChange()", "DlgRoutingOptions.OnGapChange()",
                               "DlgOptions.ActiveTab = """ & tab & """"}.Concat(settings).Concat({"DlgOptions.Ok.Click()"}).ToArray())
    End Function

    Private Shared Function Display(ParamArray settings As String()) As String()
        Return OptionsDialog("Display", settings)
    End Function

    ''' <summary>A row of the display colors grid shown (1) or hidden (0); row is a number or a quoted name.</summary>
    Private Shared Function Cell(row As Object, shown As Integer) As String
        ' Cell(4, 1) gives DlgDisplayOptions.Colors.Cell(4,"") = "1". A name has to be passed
        ' already quoted, as the documentation test does.
        Return "DlgDisplayOptions.Colors.Cell(" & row & ","""") = """ & shown & """"
    End Function

    <Fact>
    Public Sub RouterSwitchShowsTheRoutersUnitAndEnablesEveryLayer()
        ' A one-layer layout design leaves the boxes above layer 1 disabled.
        File.WriteAllLines(layoutPath, {"UNIT Mils", "LAYER 1 Y Y Top"})
        Environment.SetEnvironmentVariable("LAYOUT_DESIGN", layoutPath)
        File.WriteAllLines(designPath, Board)
        f = Open()
        ' Turning the layout switch on first disables the boxes the one-layer design lacks, so the
        ' assertions after switching to the router show that it re-enables them.
        f.Layoutswitch.Checked = True
        Assert.False(f.layer36.Enabled)

        Dim calls = Printed(Sub() f.Routerswitch.Checked = True)
        ' The first two calls fetch the active document and its unit. The metric Board makes
        ' Units_toggle read mm.
        Assert.Equal({"router: ActiveDocument", "router: Unit"}, calls.Take(2))
        Assert.Equal("mm", f.Units_toggle.Text)
        Assert.True(f.Layer2.Enabled AndAlso f.layer19_2.Enabled AndAlso f.layer36.Enabled)
        ' Turning the router on switches the layout off, so at most one of the two is on at a
        ' time.
        Assert.False(f.Layoutswitch.Checked)
        Assert.True(f.Toggle1_button.Visible)
        Assert.False(f.PictureBox1.Visible)
    End Sub

    <Fact>
    Public Sub WithoutADesignTheSwitchFailsAndGoesBackOff()
        ' With no design available, the switch shows the connection error, unticks itself, leaves
        ' router_App as Nothing and keeps the banner visible.
        Environment.SetEnvironmentVariable("ROUTER_DESIGN", Nothing)
        f = Open()
        Dim messages = Answering(Sub() f.Routerswitch.Checked = True)
        Assert.Equal({"Could Not connect to a running Pads Router Application"}, messages)
        Assert.False(f.Routerswitch.Checked)
        Assert.Null(Field(f, "router_App"))
        Assert.True(f.PictureBox1.Visible)
    End Sub

    <Fact>
    Public Sub TickingALayerShowsItAndBringsItToFrontUntickingHidesIt()
        Attached()
        ' Layer n maps to colour-grid row n + 1, so Layer3 is row 4. The ActiveLayer line appears
        ' because Active2Front is on by default, and the spacing in "=3" must match exactly.
        Assert.Equal(Display(Cell(4, 1), "MainView.ActiveLayer =3"), Printed(Sub() f.Layer3.Checked = True))
        ' Unticking only hides the row and does not change the active layer.
        Assert.Equal(Display(Cell(4, 0)), Printed(Sub() f.Layer3.Checked = False))
    End Sub

    <Fact>
    Public Sub SingleLayerModeHidesThePreviousLayerFirst()
        Attached()
        ' Active2Front is turned off so that the captured macro contains only cell settings.
        ' Ticking Layer2 also prints a macro, but it is not captured.
        Form2Of(f).Active2Front.Checked = False
        f.yesswitch.Checked = True
        f.Layer2.Checked = True
        ' A single macro hides row 3 (Layer2) before showing row 6 (Layer5), and the toolbar also
        ' unticks Layer2.
        Assert.Equal(Display(Cell(3, 0), Cell(6, 1)), Printed(Sub() f.Layer5.Checked = True))
        Assert.False(f.Layer2.Checked)
        Assert.True(f.Layer5.Checked)
    End Sub

    <Fact>
    Public Sub AllAndNoneShowAndHideLayers1To18()
        Attached()
        ' Rows 2 through 19 are layers 1 to 18, all set in one macro, while layers 19 to 36 are
        ' left alone.
        Assert.Equal(Display(Enumerable.Range(2, 18).Select(Function(row) Cell(row, 1)).ToArray()), Printed(Sub() f.Allbutton.PerformClick()))
        Assert.True(f.Layer1.Checked AndAlso f.Layer18.Checked)
        Assert.Equal(Display(Enumerable.Range(2, 18).Select(Function(row) Cell(row, 0)).ToArray()), Printed(Sub() f.Nonebutton.PerformClick()))
        Assert.False(f.Layer1.Checked OrElse f.Layer18.Checked)
    End Sub

    <Fact>
    Public Sub SelectButtonsMakeTheirLayerActive()
        Attached()
        ' Layer 19's button is found as select_L19_2. Find with searchAllChildren looks inside the
        ' nested panels, and Single requires exactly one match.
        Dim buttons = Enumerable.Range(1, 36).Select(Function(n) CType(f.Controls.Find(If(n = 19, "select_L19_2", "select_L" & n), True).Single(), Button)).ToArray()
        Dim calls = Printed(Sub()
                                For Each button In buttons
                                    button.PerformClick()
                                Next
                            End Sub)
        ' Each click runs its own macro, in order from layer 1 to layer 36.
        Assert.Equal(Enumerable.Range(1, 36).SelectMany(Function(n) Ran(MacroPath, "MainView.ActiveLayer =" & n)), calls)
    End Sub

    <Fact>
    Public Sub DocumentationBoxesShowTheLayerNamedInTheOptions()
        Attached()
        ' The box order matches the names below. For example, check3d shows "Layer_25" and checkCY
        ' shows "Layer_20".
        Dim boxes = {f.checkCY, f.check3d, f.checkST, f.checkSB, f.checkAT, f.checkAB, f.checkMT, f.checkMB, f.checkPT, f.checkPB, f.checkDD}
        Dim calls = boxes.SelectMany(Function(box) Printed(Sub() box.Checked = True)).ToArray()
        Dim names = {"Layer_20", "Layer_25", "Silkscreen Top", "Silkscreen Bottom", "Assembly Drawing Top", "Assembly Drawing Bottom",
                     "Solder Mask Top", "Solder Mask Bottom", "Paste Mask Top", "Paste Mask Bottom", "Drill Drawing"}
        ' Documentation layers are addressed by their quoted name, taken from the options' Router_
        ' fields, instead of by row number.
        Assert.Equal(names.SelectMany(Function(name) Display(Cell("""" & name & """", 1))), calls)

        ' The name is read when the box changes, so after this edit, unticking checkST hides "Top
        ' Silk" rather than the default name.
        Form2Of(f).Router_ST.Text = "Top Silk"
        Assert.Equal(Display(Cell("""Top Silk""", 0)), Printed(Sub() f.checkST.Checked = False))
    End Sub

    <Fact>
    Public Sub ItemBoxesSetTheirVisibleOnlyCellsAndConnections()
        Attached()
        Dim boxes = {f.CheckBox_Pads, f.CheckBox_Traces, f.CheckBox_Vias, f.CheckBox_Lines, f.CheckBox_Text, f.CheckBox_Copper,
                     f.CheckBox_Errors, f.CheckBox_refdes, f.CheckBox_type, f.CheckBox_attributes, f.CheckBox_keepouts, f.CheckBox_top, f.CheckBox_bottom}
        Dim calls = boxes.SelectMany(Function(box) Printed(Sub() box.Checked = True)).ToArray()
        Dim items = {"Pad", "Trace", "Via", "Line", "Text", "Copper", "Errors", "Ref. Des.", "Part Type", "Attributes", "Keepout", "Top Outl.", "Bot. Outl."}
        ' Each item sets its column of the "Visible only" row, so turning an item on or off
        ' touches only that cell.
        Assert.Equal(items.SelectMany(Function(item) Display("DlgDisplayOptions.Colors.Cell(""Visible only"", """ & item & """) = ""1""")), calls)
        Assert.Equal(Display("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Pad"") = ""0"""), Printed(Sub() f.CheckBox_Pads.Checked = False))

        ' CheckBox5 sets Connections to 15 when ticked and 0 when unticked.
        Assert.Equal(Display("DlgDisplayOptions.Connections = 15"), Printed(Sub() f.CheckBox5.Checked = True))
        Assert.Equal(Display("DlgDisplayOptions.Connections = 0"), Printed(Sub() f.CheckBox5.Checked = False))
    End Sub

    <Fact>
    Public Sub UnitListSetsTheRoutersUnit()
        Attached()
        ' Only the Inch selection's macro is compared: "Inch" in the list becomes "Inches" in the
        ' General tab. The later selections are checked through the document's unit.
        Dim calls = Printed(Sub() f.Units_toggle.SelectedItem = "Inch")
        Assert.Equal(OptionsDialog("General", "DlgGeneralOptions.DesignUnits = ""Inches"""), calls)
        Assert.Equal(BlazeRouter.BlazeUnitType.blazeUnitInch, RouterUnit())
        f.Units_toggle.SelectedItem = "Mils"
        Assert.Equal(BlazeRouter.BlazeUnitType.blazeUnitMils, RouterUnit())
        f.Units_toggle.SelectedItem = "mm"
        Assert.Equal(BlazeRouter.BlazeUnitType.blazeUnitMetric, RouterUnit())
    End Sub

    ''' <summary>The router's route from a pin at (x, y) to (x2, y2) on the drill end layer.</summary>
    Private Shared Function Fanout(x As String, y As String, x2 As String, y2 As String, layer As String) As String()
        ' The whole macro is compared as text, so the extra spaces after "Interactive Route" and
        ' before the two later commands must match exactly.
        Return Ran(FanoutPath,
                   "Application.ExecuteCommand(""Select"", " & x & "mm, " & y & "mm)",
                   "Application.ExecuteCommand(""Pan To Center"", " & x & "mm, " & y & "mm)",
                   "Application.ExecuteCommand(""Interactive Route"",  " & x & "mm, " & y & "mm)",
                   "MainView.MouseMove( " & x2 & "mm, " & y2 & "mm)",
                   " Application.ExecuteCommand(""Add Corner While Routing"")",
                   "Application.ExecuteCommand(""Set Layer"", " & layer & ")",
                   " Application.ExecuteCommand(""End Routing"")")
    End Function

    <Fact>
    Public Sub FanoutRunsOneRouterMacroPerSelectedPinWithANet()
        Attached()
        ' Drill end layer 3 with offset (2, 1) mm moves each route end to the pin minus the
        ' offset: (5.5, 7) goes to (3.5, 6) and (10, 20) goes to (8, 19).
        f.DRILL_END_1A.Text = "3"
        f.Offset1a_D_X.Text = "2"
        f.Offset1a_D_Y.Text = "1"
        ' One GetObjects query for pins comes first. The unselected GND pin, the pin with no net
        ' and the via produce no macro, so exactly two follow.
        Dim calls = Printed(Sub() f.Fanout1_BL.PerformClick())
        Assert.Equal({"router: GetObjects(blazeObjectTypePin, """", True)"}.
                     Concat(Fanout("5.5", "7", "3.5", "6", "3")).
                     Concat(Fanout("10", "20", "8", "19", "3")), calls)
    End Sub

    <Fact>
    Public Sub DialogButtonsOpenTheRouterDialogs()
        Attached()
        Dim calls = Printed(Sub()
                                ' Display colors opens the Display tab without pressing Ok, and
                                ' Preferences opens the Global tab the same way. The other three
                                ' each run a single command.
                                For Each button In {f.Display_colors, f.View_colors, f.Design_Rules, f.Verify_design, f.Preferences}
                                    button.PerformClick()
                                Next
                            End Sub)
        Assert.Equal(Ran(MacroPath, "Application.OpenOptionsDialog()", "DlgOptions.ActiveTab = ""Display""").
                     Concat(Ran(MacroPath, "Application.OpenViewNetsDialog()")).
                     Concat(Ran(MacroPath, "Application.OpenPropertiesDialog()")).
                     Concat(Ran(MacroPath, "Application.ExecuteCommand(""Verify Design"")")).
                     Concat(Ran(MacroPath, "Application.OpenOptionsDialog()", "DlgOptions.ActiveTab = ""Global""")), calls)
        ' These three buttons stay disabled even while the router is attached.
        Assert.False(f.Pour_manager.Enabled OrElse f.Find.Enabled OrElse f.Layer_def.Enabled)
    End Sub

    <Fact>
    Public Sub QuittingTheRouterResetsTheToolbar()
        Attached()
        ' Deleting the design makes the router look closed. The toolbar notices this on its own,
        ' so WaitFor polls until the switch unticks.
        File.Delete(designPath)
        WaitFor(Function() Not f.Routerswitch.Checked)
        Assert.False(f.Routerswitch.Checked)
        Assert.Null(Field(f, "router_App"))
        Assert.Null(Field(f, "router_doc"))
        Assert.True(f.PictureBox1.Visible)
        Assert.False(f.Toggle1_button.Visible)
        ' Switching on again fails because no design remains.
        Assert.Equal({"Could Not connect to a running Pads Router Application"}, Answering(Sub() f.Routerswitch.Checked = True))
    End Sub

    <Fact>
    Public Sub PrefAppliesTheLabelsAndActiveLayerToFront()
        Attached()
        Dim options = Form2Of(f)
        ' Button1 on the toolbar opens the options dialog. Once the dialog closes, the edited
        ' label is copied to Label2_CY, and with Active2Front off no ActiveLayer line follows a
        ' tick.
        Answering(Sub() f.Button1.PerformClick(),
                  Sub(window)
                      options.LABEL_CY.Text = "CU"
                      options.Active2Front.Checked = False
                  End Sub)
        Assert.Equal("CU", f.Label2_CY.Text)
        Assert.Equal(Display(Cell(4, 1)), Printed(Sub() f.Layer3.Checked = True))
    End Sub

End Class
