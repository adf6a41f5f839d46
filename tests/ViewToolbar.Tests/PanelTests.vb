Imports System.IO
Imports System.Reflection

''' <summary>P2 Default in the options dialog, P3 the panel toggles, P4 the 19-36 toggle, P5 the banner and mail links.</summary>
Public Class PanelTests
    Implements IDisposable

    ''' <summary>
    ''' Deleting the settings file first makes the form open on its built-in defaults, so values
    ''' that an earlier test stored when it closed its form cannot reach this one.
    ''' </summary>
    Public Sub New()
        File.Delete(IniPath)
    End Sub

    ''' <summary>
    ''' Closing the form writes the settings file, so it is deleted again to keep this class's
    ''' stored values from being read by the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(IniPath)
    End Sub

    ''' <summary>
    ''' Shows the options dialog as Pref does (Pref itself needs the layout program attached), edits a row of each
    ''' group, ticks Max Layer Mode as asked and presses Default.
    ''' </summary>
    Private Shared Function PressDefault(f As Router_Viewtoolbar, maxLayerMode As Boolean) As Form2
        ' Answering runs ShowDialog and passes each window that appears to the lambda. One row of
        ' each group is edited first, so the assertions show that Default rewrote those rows
        ' rather than leaving them untouched.
        Dim shown = Answering(Sub() Form2Of(f).ShowDialog(),
            Sub(window)
                Dim options = CType(window, Form2)
                options.LABEL_CY.Text = "edited"
                options.Layout_CY.Text = "99"
                options.Router_CY.Text = "edited"
                ' The mode is ticked before Default is pressed because the restored layout numbers
                ' depend on it: 20, 30 and 24 with the mode off, 120, 130 and 124 with it on.
                options.Max_layer_mode.Checked = maxLayerMode
                options.Button1.PerformClick()
            End Sub)
        ' Only the options dialog itself may appear; a second entry would be a message box raised
        ' while Default ran.
        Assert.Equal(1, shown.Count)
        Return Form2Of(f)
    End Function

    <Fact>
    Public Sub DefaultRestoresLabelsLayoutNumbersAndRouterNames()
        Dim f = Open()
        Dim options = PressDefault(f, False)
        ' The test edited only LABEL_CY but checks other rows as well, so Default has to restore
        ' every row of a group, not only the changed ones.
        Assert.Equal({"CY", "SB", "DD"}, {options.LABEL_CY.Text, options.LABEL_SB.Text, options.LABEL_DD.Text})
        ' Layout_CY had been set to 99, and Default puts back 20.
        Assert.Equal({"20", "30", "24"}, {options.Layout_CY.Text, options.Layout_AB.Text, options.Layout_DD.Text})
        Assert.Equal({"Layer_20", "Silkscreen Top"}, {options.Router_CY.Text, options.Router_ST.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub DefaultInMaxLayerModeNumbersLayoutsFrom120()
        Dim f = Open()
        Dim options = PressDefault(f, True)
        Assert.Equal("CY", options.LABEL_CY.Text)
        ' Each layout number is shifted by 100 (20 to 120, 30 to 130, 24 to 124), while labels and
        ' router names stay the same as in normal mode.
        Assert.Equal({"120", "130", "124"}, {options.Layout_CY.Text, options.Layout_AB.Text, options.Layout_DD.Text})
        Assert.Equal("Layer_20", options.Router_CY.Text)
        f.Close()
    End Sub

    Private Shared Function PanelInView(f As Router_Viewtoolbar) As Panel
        ' This finds the panel moved to the form's origin. SingleOrDefault returns Nothing when no
        ' panel is there and throws when two are, so each check also confirms that at most one
        ' panel is in view.
        Return {f.Panel3, f.Panel4, f.Panel5}.SingleOrDefault(Function(p) p.Location = Point.Empty)
    End Function

    <Fact>
    Public Sub TogglesStepThePanelsForwardAndBack()
        Dim f = Open()
        ' Shown as attaching to a host program shows them.
        f.Toggle1_button.Visible = True
        ' Both toggle buttons start hidden, so they are made visible before their clicks are
        ' raised.
        f.Toggle2_button.Visible = True

        ' Toggle2 steps forward through four states: Panel3, Panel4, Panel5, then no panel.
        f.Toggle2_button.PerformClick()
        Assert.Same(f.Panel3, PanelInView(f))
        ' While a panel is in view, the buttons take this pair of colours. They return to the
        ' other pair checked below once no panel is in view.
        Assert.Equal(Color.FromArgb(192, 192, 255), f.Toggle1_button.BackColor)
        Assert.Equal(Color.FromArgb(128, 255, 128), f.Toggle2_button.BackColor)
        f.Toggle2_button.PerformClick()
        Assert.Same(f.Panel4, PanelInView(f))
        f.Toggle2_button.PerformClick()
        Assert.Same(f.Panel5, PanelInView(f))
        f.Toggle2_button.PerformClick()
        ' The fourth click moves past Panel5, which leaves nothing at the origin.
        Assert.Null(PanelInView(f))
        Assert.Equal(Color.FromArgb(255, 255, 192), f.Toggle1_button.BackColor)
        Assert.Equal(Color.FromArgb(255, 192, 128), f.Toggle2_button.BackColor)

        ' Toggle1 steps backward, so from the empty state one click brings back the last panel,
        ' Panel5.
        f.Toggle1_button.PerformClick()
        Assert.Same(f.Panel5, PanelInView(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub RangeToggleSwapsLayers19To36InMaxLayerMode()
        Dim f = Open()
        ' The mode is set directly on the options form, without opening the dialog.
        Form2Of(f).Max_layer_mode.Checked = True
        ' The first click moves Panel_19_36 to the origin and changes the button's text to the
        ' range it would switch back to.
        f.Elect_layer_count_toggle.PerformClick()
        Assert.Equal(Point.Empty, f.Panel_19_36.Location)
        Assert.Equal("1-18", f.Elect_layer_count_toggle.Text)
        f.Elect_layer_count_toggle.PerformClick()
        ' The second click returns the panel to (12, 560) and restores the text, so the toggle has
        ' exactly two states.
        Assert.Equal(New Point(12, 560), f.Panel_19_36.Location)
        Assert.Equal("19-36", f.Elect_layer_count_toggle.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub RangeToggleOutsideMaxLayerModeOnlyTellsSo()
        Dim f = Open()
        ' Outside Max Layer Mode, the click raises only this one message. The panel stays at (12,
        ' 560) and the text is unchanged.
        Assert.Equal({"Tool is not in Max Layer Mode"}, Answering(Sub() f.Elect_layer_count_toggle.PerformClick()))
        Assert.Equal(New Point(12, 560), f.Panel_19_36.Location)
        Assert.Equal("19-36", f.Elect_layer_count_toggle.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub BannerAndMailLinkOpenTheirLinks()
        ' Stored banner number 4: the forum banner.
        File.WriteAllLines(IniPath, {"V,1.2, Pads ViewBar Ini File", "", "*Timer*", "0", "*Adds*", "4", "*Position*", "0", "0", "*Layernames*"}.
            Concat(Enumerable.Repeat("n", 33)).
            Concat({"*Checkboxes*", "False", "False", "False", "False"}))
        ' Settings are read at load, so the file must be written before Open. Its Adds value
        ' selects the banner, and therefore the link that clicking the banner opens.
        Dim f = Open()
        ' PictureBox has no PerformClick, so its protected OnClick is called through reflection to
        ' raise Click.
        Dim onClick = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The expected message names the target link, which is how the test can tell which link
        ' the banner tried to open.
        Assert.Equal({"Unable to open link to:" & vbCrLf & "http://www.partsvendor.example/forum"},
                     Answering(Sub() onClick.Invoke(f.PictureBox1, {EventArgs.Empty})))

        ' LinkClicked is raised the same way, passing the label's first link as the one clicked.
        Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Equal({"Unable to open link to:" & vbCrLf & "mailto:info@vendor.example"},
                     Answering(Sub() onLinkClicked.Invoke(f.Mail_link, {New LinkLabelLinkClickedEventArgs(f.Mail_link.Links(0))})))
        f.Close()
    End Sub

End Class
