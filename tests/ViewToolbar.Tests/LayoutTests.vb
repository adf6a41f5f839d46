Imports System.IO

''' <summary>
''' The Layout switch's jobs, through the form as the program opens it, against the layout program
''' stand-in: what it printed on receiving the toolbar's calls, and what it reports afterwards.
''' </summary>
Public Class LayoutTests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates an empty file, so each test gets its own design path and export
    ''' path. xUnit builds a new instance for every Fact, so no test sees another test's files.
    ''' </summary>
    Private ReadOnly designPath As String = Path.GetTempFileName()
    Private ReadOnly exportPath As String = Path.GetTempFileName()
    Private f As Router_Viewtoolbar

    ''' <summary>
    ''' Layers 1 to 30, 1 to 4 electrical, every one visible but 3; pads shown, lines hidden; a
    ''' selected pin of GND, whose two connections run on layers 1 and 4, and 2.
    ''' </summary>
    Private Shared ReadOnly Board As String() = {"UNIT Mils"}.
        Concat(Enumerable.Range(1, 30).Select(Function(n) $"LAYER {n} {If(n <= 4, "Y", "N")} {If(n = 3, "N", "Y")} Layer_{n}")).
        Concat({"ITEM PADS Y", "ITEM LINES N", "NET GND 1,4 2", "PIN GND 100 200 S"}).ToArray()

    ''' <summary>
    ''' Each test starts without the ini file. LAYOUT_DESIGN points at this test's design file,
    ''' which Attached fills before the switch is turned on.
    ''' </summary>
    Public Sub New()
        File.Delete(IniPath)
        Environment.SetEnvironmentVariable("LAYOUT_DESIGN", designPath)
        ForgetHosts()
    End Sub

    ''' <summary>
    ''' The form is closed before the ini file is deleted, because closing writes that file, as the
    ''' unused-session test shows.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing Then f.Close()
        Environment.SetEnvironmentVariable("LAYOUT_DESIGN", Nothing)
        File.Delete(designPath)
        File.Delete(exportPath)
        File.Delete(IniPath)
    End Sub

    ''' <summary>Opens the toolbar and switches Layout on against a design of these lines.</summary>
    Private Function Attached(ParamArray design As String()) As String()
        ' The design is written before the form opens. Only the calls printed while Layout is
        ' switched on are returned, not those from opening the form.
        File.WriteAllLines(designPath, design)
        f = Open()
        Return Printed(Sub() f.Layoutswitch.Checked = True)
    End Function

    ''' <summary>What the stand-in reports now, in the export the toolbar reads.</summary>
    Private Function Reported() As String()
        ' The export is redone on every call, so it shows the design's state now rather than what
        ' the toolbar read when it attached.
        CType(Field(f, "_layout_doc"), PowerPCB.Document).ExportASCII(exportPath)
        Return File.ReadAllLines(exportPath)
    End Function

    Private Function VisibleLayers() As IEnumerable(Of Integer)
        Dim export = Reported()
        ' The visible flag is read three lines below each "LAYER n" header. This matches
        ' GetVisibleLayers, which skips two lines after the header and tests from the third. For
        ' example, a header at index 10 is checked at index 13.
        Return Enumerable.Range(1, 30).Where(Function(n) export(Array.IndexOf(export, "LAYER " & n) + 3) = "VISIBLE Y")
    End Function

    <Fact>
    Public Sub LayoutSwitchReadsTheVisibleLayersItemsUnitAndNames()
        Dim calls = Attached(Board)
        ' The export's enum arguments are printed as numbers, so they are matched literally.
        Assert.Contains("layout: ExportASCII(" & Application.StartupPath & "\layerexport.asc, 8192, 0, 0)", calls)
        Assert.Contains("layout: LayerName(30)", calls)
        Assert.True(f.Layer1.Checked AndAlso f.layer30.Checked)
        Assert.False(f.Layer3.Checked)
        Assert.True(f.CheckBox_Pads.Checked)
        Assert.False(f.CheckBox_Lines.Checked)
        Assert.Equal("Mils", f.Units_toggle.Text)
        ' In Board only layers 1 to 4 carry Y in the electrical column, so layer 4's box is
        ' enabled and layer 5's is not.
        Assert.True(f.layer4.Enabled)
        Assert.False(f.Layer5.Enabled)
        ' Layer names are indexed by layer number, so index 26 holds Layer_26.
        Assert.Equal("Layer_26", CType(Field(f, "layernames"), String())(26))
    End Sub

    <Fact>
    Public Sub AfterAnUnusedSessionTheSwitchStillAttaches()
        Open().Close()
        ' Closing a form that did nothing still writes the ini file, and its fourth line must read
        ' "0". Attaching afterwards must work as usual.
        Assert.Equal("0", File.ReadAllLines(IniPath)(3))
        Attached(Board)
        Assert.True(f.Layoutswitch.Checked)
        Assert.Equal("Mils", f.Units_toggle.Text)
    End Sub

    <Fact>
    Public Sub WithoutADesignTheSwitchFailsAndGoesBackOff()
        ' With no design available, switching on must show one message, untick itself and leave
        ' the picture box shown.
        Environment.SetEnvironmentVariable("LAYOUT_DESIGN", Nothing)
        f = Open()
        Dim messages = Answering(Sub() f.Layoutswitch.Checked = True)
        Assert.Equal({"Could Not connect to a running Pads Layout Application"}, messages)
        Assert.False(f.Layoutswitch.Checked)
        Assert.True(f.PictureBox1.Visible)
    End Sub

    <Fact>
    Public Sub TickingALayerShowsItAndBringsItToFront()
        Attached(Board)
        Dim calls = Printed(Sub() f.Layer3.Checked = True)
        ' The whole call sequence is compared, in order. The name "Layer_3" has 7 characters, so
        ' PadRight(31) adds 24 spaces, the same as Space(31 - 7) in activate_layer.
        Assert.Equal({"layout: Preference(InteractiveMode) = False", "layout: ProcessCommand(131)",
                      "layout: ProcessParameter(3407, """ & "Layer_3".PadRight(31) & "360 1"")",
                      "layout: ProcessParameter(45, ""L3"")", "layout: ProcessParameter(3401, """")",
                      "layout: Preference(InteractiveMode) = True"}, calls)
        Assert.Contains(3, VisibleLayers())

        ' Unticking goes through the same handler, and the export must then show layer 3 hidden.
        Printed(Sub() f.Layer3.Checked = False)
        Assert.DoesNotContain(3, VisibleLayers())
    End Sub

    <Fact>
    Public Sub SingleLayerModeLeavesOnlyTheClickedLayer()
        Attached(Board)
        ' Turning on single-layer mode is expected to hide every electrical layer before any box
        ' is clicked.
        f.yesswitch.Checked = True
        Assert.Empty(VisibleLayers().Where(Function(n) n <= 4))
        f.Layer2.Checked = True
        ' After the click, layer 2 is the only visible electrical layer, and the box for layer 1
        ' stays unticked.
        Assert.Equal({2}, VisibleLayers().Where(Function(n) n <= 4))
        Assert.False(f.Layer1.Checked)
    End Sub

    <Fact>
    Public Sub AllAndNoneShowAndHideEveryLayer()
        Attached(Board)
        f.Allbutton.PerformClick()
        Assert.Equal(Enumerable.Range(1, 4), VisibleLayers().Where(Function(n) n <= 4))
        f.Nonebutton.PerformClick()
        Assert.Empty(VisibleLayers().Where(Function(n) n <= 4))
        Assert.False(f.Layer1.Checked)
    End Sub

    <Fact>
    Public Sub SelectButtonsMakeTheirLayerActive()
        Attached(Board)
        Dim calls = Printed(Sub()
                                f.select_L7.PerformClick()
                                f.select_L18.PerformClick()
                                f.select_L19_2.PerformClick()
                                f.select_L36.PerformClick()
                            End Sub)
        ' Assert.Equal needs exactly these four calls. select_L19_2 must send L19, like the paired
        ' layer19 and layer19_2 boxes.
        Assert.Equal({"L7", "L18", "L19", "L36"}.Select(Function(l) "layout: ProcessParameter(45, """ & l & """)"), calls)
    End Sub

    <Fact>
    Public Sub SelectButton19OfTheFirstRowMakesLayer19Active()
        Attached(Board)
        Assert.Equal({"layout: ProcessParameter(45, ""L19"")"}, Printed(Sub() f.select_L19.PerformClick()))
    End Sub

    <Fact>
    Public Sub DocumentationBoxesShowTheLayerNamedInTheOptions()
        Attached(Board)
        ' No ST layer is set here, so this depends on the options form naming layer 26 by default.
        ' DD is set to 5 before its box is unticked, so that box acts on layer 5.
        f.checkST.Checked = False
        Assert.DoesNotContain(26, VisibleLayers())
        Form2Of(f).Layout_DD.Text = "5"
        f.checkDD.Checked = False
        Assert.DoesNotContain(5, VisibleLayers())
    End Sub

    <Fact>
    Public Sub ItemBoxesSetTheirItems()
        Attached(Board)
        Dim boxes = {f.CheckBox_Pads, f.CheckBox_Traces, f.CheckBox_Vias, f.CheckBox_Lines, f.CheckBox_Text, f.CheckBox_Copper,
                     f.CheckBox_Errors, f.CheckBox5, f.CheckBox_refdes, f.CheckBox_type, f.CheckBox_attributes,
                     f.CheckBox_keepouts, f.CheckBox_top, f.CheckBox_bottom}
        ' Each box is flipped once. Only the calls containing "3406" are kept, and the text inside
        ' the first quotes of each is taken. A box that sends two parameters, such as CheckBox5,
        ' gives both joined with "|".
        Dim sent = boxes.Select(Function(box) Printed(Sub() box.Checked = Not box.Checked).
                                    Where(Function(c) c.Contains("3406")).ToArray())
        ' Pads starts ticked, so flipping it sends 0. The others start unticked and send 1.
        Assert.Equal({"343 0", "344 1", "345 1", "346 1", "347 1", "348 1", "349 1", "557 15|484 15", "524 1", "525 1",
                      "526 1", "527 1", "10350 1", "10351 1"},
                     sent.Select(Function(c) String.Join("|", c.Select(Function(l) l.Split(""""c)(1)))))
        Dim export = Reported()
        Assert.Contains("PADS N", export)
        Assert.Contains("BOTTOM_COMPONENT Y", export)
    End Sub

    <Fact>
    Public Sub UnitListSetsTheDesignUnit()
        Attached(Board)
        ' Choosing "mm" in the unit list must set the document's unit to metric.
        Dim calls = Printed(Sub() f.Units_toggle.SelectedItem = "mm")
        Assert.Contains("layout: unit = ppcbUnitMetric", calls)
        Assert.Equal(PowerPCB.PPcbUnit.ppcbUnitMetric, CType(Field(f, "_layout_doc"), PowerPCB.Document).unit)
    End Sub

    <Fact>
    Public Sub FanoutRunsOneMacroPerSelectedPin()
        ' Three pins are selected, and the expected counts of two macro runs each show that one of
        ' them produces no fanout.
        Attached(Board.Concat({"PIN GND 5.5 7 S", "PIN - 1 1 S"}).ToArray())
        f.DRILL_END_1A.Text = "3"
        f.Offset1a_D_X.Text = "2"
        f.Offset1a_D_Y.Text = "1"
        Dim calls = Printed(Sub() f.Fanout1_BL.PerformClick())
        Assert.Equal(2, calls.Count(Function(c) c = "layout: RunMacro(C:\fanout.mcr, Macro1)"))
        Assert.Equal(2, calls.Count(Function(c) c = "layout: RunMacro(C:\dummy.mcr, Macro1)"))
        Assert.Contains("layout:   POINTER Button1Down 100 200", calls)
        ' The move point is the pin minus the offsets: 5.5 − 2 = 3.5 and 7 − 1 = 6. The drill end
        ' of 3 appears as the value of parameter 12.
        Assert.Contains("layout:   POINTER MouseMove 3.5 6", calls)
        Assert.Contains("layout:   PARAMETER INTEGER 12 3 # CurrentLayerParameterID", calls)
    End Sub

    <Fact>
    Public Sub NetTicksTheLayersItsRoutesUse()
        Attached(Board)
        f.Net_select.PerformClick()
        ' NET GND has connections on layers 1 and 4, and on 2. Those three boxes get ticked and
        ' layer 3 stays unticked.
        Assert.True(f.Layer1.Checked AndAlso f.Layer2.Checked AndAlso f.layer4.Checked)
        Assert.False(f.Layer3.Checked)
    End Sub

    <Fact>
    Public Sub NetTellsWhatItCannotUse()
        ' Dropping the PIN lines leaves nothing selected. Each later design needs the switch
        ' turned off and on, with ForgetHosts in between, before it is read.
        Dim unselected = Board.Where(Function(l) Not l.StartsWith("PIN")).ToArray()
        Attached(unselected)
        Assert.Equal({"No Net,Route Or Pin Selected"}, Answering(Sub() f.Net_select.PerformClick()))
        File.WriteAllLines(designPath, unselected.Concat({"PIN - 1 1 S"}))
        f.Layoutswitch.Checked = False
        ForgetHosts()
        f.Layoutswitch.Checked = True
        Assert.Equal({"No Net On Selected Object"}, Answering(Sub() f.Net_select.PerformClick()))
        ' Forty-one connections on layer 1 go one past the limit of 40 in the message.
        File.WriteAllLines(designPath, unselected.Concat({"NET BUS " & String.Join(" ", Enumerable.Repeat("1", 41)) & " S"}))
        f.Layoutswitch.Checked = False
        ForgetHosts()
        f.Layoutswitch.Checked = True
        Assert.Equal({"Maximum Connection Limit Set At 40"}, Answering(Sub() f.Net_select.PerformClick()))
    End Sub

    <Fact>
    Public Sub DialogButtonsOpenTheLayoutDialogs()
        Attached(Board)
        Dim calls = Printed(Sub()
                                For Each button In {f.Pour_manager, f.Display_colors, f.View_colors, f.Find, f.Design_Rules, f.Layer_def, f.Verify_design, f.Preferences}
                                    button.PerformClick()
                                Next
                            End Sub)
        ' The eight dialog buttons must send these command numbers in click order.
        Assert.Equal({182, 131, 86, 65, 261, 144, 183, 968}.Select(Function(id) "layout: ProcessCommand(" & id & ")"), calls)
    End Sub

    <Fact>
    Public Sub AnotherDesignReloadsTheLayersAndQuittingResetsTheToolbar()
        Attached(Board)
        ' The rewrite makes layer 3 visible and hides layers 1 and 19. Moving the write time ahead
        ' makes the file's time differ from the one written moments earlier.
        File.WriteAllLines(designPath, Board.Select(Function(l) l.Replace("LAYER 3 Y N", "LAYER 3 Y Y").Replace("LAYER 1 Y Y", "LAYER 1 Y N").Replace("LAYER 19 N Y", "LAYER 19 N N")))
        File.SetLastWriteTimeUtc(designPath, DateTime.UtcNow.AddMinutes(1))
        WaitFor(Function() f.Layer3.Checked)
        Assert.True(f.Layer3.Checked)
        Assert.False(f.Layer1.Checked OrElse f.layer19_2.Checked)

        ' Deleting the design must turn the switch off, drop the layout application, show the
        ' picture box and hide Toggle1.
        File.Delete(designPath)
        WaitFor(Function() Not f.Layoutswitch.Checked)
        Assert.False(f.Layoutswitch.Checked)
        Assert.Null(Field(f, "_layout_App"))
        Assert.True(f.PictureBox1.Visible)
        Assert.False(f.Toggle1_button.Visible)

        ' Reattaching fails while the design is gone and works once it is rewritten.
        Assert.Equal({"Could Not connect to a running Pads Layout Application"}, Answering(Sub() f.Layoutswitch.Checked = True))
        Assert.False(f.Layoutswitch.Checked)
        File.WriteAllLines(designPath, Board)
        Assert.Contains("layout: LayerName(30)", Printed(Sub() f.Layoutswitch.Checked = True))
    End Sub

    <Fact>
    Public Sub PrefShowsTheTimeSavedAndAppliesTheOptions()
        Attached(Board)
        ' Time_used is private, so it is set through reflection. The select click that follows
        ' raises it to 1220.
        f.GetType().GetField("Time_used", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, "1219")
        f.select_L1.PerformClick()
        Dim options = Form2Of(f)
        Dim counted As String = Nothing, saved As String = Nothing
        Answering(Sub() f.Button1.PerformClick(),
                  Sub(window)
                      ' These values are read, and the options changed, while the options window
                      ' is open. The assertions below check that closing it copies the options
                      ' back to the toolbar.
                      counted = options.Layers_changed_count.Text
                      saved = options.time_saved_count.Text
                      options.LABEL_CY.Text = "CU"
                      options.Max_layer_mode.Checked = True
                      options.All_Layers_Active.Checked = True
                  End Sub)
        ' With the counter at 1220, the options window must show "1220" and "1 Hours, 1Mins".
        Assert.Equal({"1220", "1 Hours, 1Mins"}, {counted, saved})
        Assert.Equal("CU", f.Label2_CY.Text)
        Assert.True(f.Elect_layer_count_toggle.Visible)
        ' Max layer mode must show the electrical-count toggle, hide layer19 and select_L19, and
        ' enable layer36.
        Assert.False(f.layer19.Visible OrElse f.select_L19.Visible)
        Assert.True(f.layer36.Enabled)
    End Sub

End Class
