Imports System.IO

''' <summary>S1 start and S2 settings: Viewtoolbar.ini written on close and read back at load.</summary>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' The settings file is deleted so the form starts with no stored settings.
    ''' </summary>
    Public Sub New()
        File.Delete(IniPath)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(IniPath)
    End Sub

    <Fact>
    Public Sub StartsWithoutSettingsAndFillsTheLists()
        Dim f = Open()
        Assert.Equal("ZENVEREX Toolbar V1.3", f.Text)
        Assert.True(f.Layer1.Visible AndAlso f.Layoutswitch.Visible AndAlso f.Routerswitch.Visible)
        Assert.Equal({"mm", "Mils", "Inch"}, f.Units_toggle.Items.Cast(Of String)())
        ' The drill-end list holds 2 through 18, which is 17 entries.
        Assert.Equal(Enumerable.Range(2, 17), f.DRILL_END_1A.Items.Cast(Of Integer)())
        f.Close()
    End Sub

    <Fact>
    Public Sub ClosingStoresWhatTheNextStartReadsBack()
        ' The file is laid out as: header, blank line, timer, banner number, x and y position, 33
        ' layer names, then four checkbox flags.
        File.WriteAllLines(IniPath, {"V,1.2, Pads ViewBar Ini File", "", "*Timer*", "7", "*Adds*", "3", "*Position*", "40", "50", "*Layernames*"}.
            Concat(Enumerable.Range(1, 33).Select(Function(i) "n" & i)).
            Concat({"*Checkboxes*", "False", "True", "True", "False"}))

        Dim f = Open()
        Dim options = Form2Of(f)
        ' The stored banner number 3 selects Add3's image.
        Assert.Same(f.Add3.Image, f.PictureBox1.Image)
        ' Names are read in order: the 1st fills LABEL_CY, the 12th Layout_CY and the 33rd
        ' Router_DD, and the 11th also appears in Label2_DD.
        Assert.Equal("n1", options.LABEL_CY.Text)
        Assert.Equal("n12", options.Layout_CY.Text)
        Assert.Equal("n33", options.Router_DD.Text)
        Assert.Equal("n11", f.Label2_DD.Text)
        Assert.False(options.Query_Layout.Checked)
        Assert.True(options.Active2Front.Checked)
        Assert.True(options.All_Layers_Active.Checked)
        Assert.True(f.Elect_layer_count_toggle.Visible)
        Assert.False(f.layer19.Visible OrElse f.select_L19.Visible)
        Assert.Equal(New Point(40, 50), f.Location)

        options.LABEL_SB.Text = "edited"
        f.Close()
        ' On close, the banner number goes from 3 to 4. The 4th name, which is LABEL_SB, lands at
        ' index 13 (10 + 3), and *Checkboxes* lands at index 43 (10 + 33).
        Dim stored = File.ReadAllLines(IniPath)
        Assert.Equal("V,1.2, Pads ViewBar Ini File", stored(0))
        Assert.Equal({"*Timer*", "7", "*Adds*", "4"}, stored.Skip(2).Take(4))
        Assert.Equal("edited", stored(13))
        Assert.Equal({"*Checkboxes*", "False", "True", "True", "False"}, stored.Skip(43))
    End Sub

    <Fact>
    Public Sub AnotherHeaderShowsTheFirstBannerAndReadsNothingMore()
        ' With a different header, the form shows the first banner and reads nothing further, but
        ' it still fills its lists. On close it stores banner number 2, one past the banner shown.
        File.WriteAllLines(IniPath, {"some other file", "", "*Timer*", "7", "*Adds*", "5"})
        Dim f = Open()
        Assert.Same(f.Add1.Image, f.PictureBox1.Image)
        Assert.Equal(3, f.Units_toggle.Items.Count)
        Assert.Equal(17, f.DRILL_END_1A.Items.Count)
        f.Close()
        Assert.Equal("2", File.ReadAllLines(IniPath)(5))
    End Sub

End Class
