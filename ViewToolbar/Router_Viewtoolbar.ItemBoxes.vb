' Mirrors seven view checkboxes onto the visibility settings of whichever tool Layoutswitch
' selects. When Layoutswitch is checked, each handler drives layout_App directly with
' non-interactive numeric commands and parameters. Otherwise it writes a short macro to
' viewtoolbar.MCR in the startup folder and has router_App run it. All handlers overwrite the same
' macro file, and each one bumps the shared Time_used counter once per change, whichever branch
' ran. The handlers share one shape and differ only in the parameter code and the macro cell name.
Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

#Region "Visibility of Layout or Router Elements"

#Region "Form Object Events"

  ''' <summary>
  ''' Runs on every Checked change, including changes made from code, so the value read from
  ''' CheckBox_Traces is always the new state.
  ''' </summary>
  Private Sub CheckBox_Traces_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Traces.CheckedChanged
    Dim fso, FS As Object
    Dim sFile As String

    ' Layoutswitch.Checked alone picks the target, so flipping that switch changes which
    ' application later clicks affect.
    If Layoutswitch.Checked = True Then
      ' When disable_button_change is anything but 0, the layout branch sends nothing and only the
      ' counter moves; the router branch below has no such check.
      If disable_button_change = 0 Then
        'Bring up Filter dialog windows
        layout_App.Preference("InteractiveMode") = False
        ' InteractiveMode is turned off just before this call and turned back on only after the
        ' last ProcessParameter returns; the calls that follow fill in the dialog this command
        ' opens.
        layout_App.ProcessCommand(131)
        If CheckBox_Traces.Checked = True Then
          ' Parameter text is a code and a value separated by a space, so a checked box sends "344
          ' 1" and an unchecked one sends "344 0".
          layout_App.ProcessParameter(3406, "344 1")
        Else
          layout_App.ProcessParameter(3406, "344 0")
        End If
        layout_App.ProcessParameter(3401, "") 'Click Ok
        ' Putting InteractiveMode back on hands the layout tool back to the user after the
        ' scripted OK.
        layout_App.Preference("InteractiveMode") = True
      End If
    Else 'Editing in the router

      sFile = Application.StartupPath + "\viewtoolbar.MCR"

      ' Late-bound COM FileSystemObject, so its members are resolved at run time and typos in them
      ' fail only when this branch executes.
      fso = CreateObject("scripting.filesystemobject")

      ' The True argument overwrites any existing viewtoolbar.MCR, so each run holds only the
      ' lines from the latest click.
      FS = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)

      ' Every macro opens the options dialog, calls the two routing-option handlers, switches to
      ' the Display tab, sets one value and clicks OK, in that order.
      FS.writeline("Application.OpenOptionsDialog()")
      FS.writeline("DlgRoutingOptions.OnAmplitudeChange()")
      FS.writeline("DlgRoutingOptions.OnGapChange()")
      FS.writeline("DlgOptions.ActiveTab = ""Display""")
      If CheckBox_Traces.Checked = True Then
        ' Doubled quotes produce literal quotes in the file, giving
        ' DlgDisplayOptions.Colors.Cell("Visible only", "Trace") = "1".
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Trace"") = ""1""")
      Else
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Trace"") = ""0""")
      End If
      FS.writeline("DlgOptions.Ok.Click()")

      ' The file must be closed before RunMacro so the router reads complete, flushed contents.
      FS.close()

      ' Runs the entry named Macro1 from the file just written.
      router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")

    End If

    ' Time_used is held as text and converted each time, so "4" becomes "5"; a value CDbl cannot
    ' parse raises an exception here.
    Time_used = CStr(CDbl(Time_used) + 1)

  End Sub

  ''' <summary>
  ''' Same flow as the Traces handler, with code 345 for the layout tool and the "Via" cell for the
  ''' router.
  ''' </summary>
  Private Sub CheckBox_Vias_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Vias.CheckedChanged
    Dim fso, FS As Object
    Dim sFile As String

    If Layoutswitch.Checked = True Then
      If disable_button_change = 0 Then
        'Bring up Filter dialog windows
        layout_App.Preference("InteractiveMode") = False
        layout_App.ProcessCommand(131)
        If CheckBox_Vias.Checked = True Then
          layout_App.ProcessParameter(3406, "345 1")
        Else
          layout_App.ProcessParameter(3406, "345 0")
        End If
        layout_App.ProcessParameter(3401, "") 'Click Ok
        layout_App.Preference("InteractiveMode") = True
      End If
    Else 'Editing in the router

      sFile = Application.StartupPath + "\viewtoolbar.MCR"

      fso = CreateObject("scripting.filesystemobject")

      FS = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)

      FS.writeline("Application.OpenOptionsDialog()")
      FS.writeline("DlgRoutingOptions.OnAmplitudeChange()")
      FS.writeline("DlgRoutingOptions.OnGapChange()")
      FS.writeline("DlgOptions.ActiveTab = ""Display""")
      If CheckBox_Vias.Checked = True Then
        ' Only the cell name differs from the Traces macro; the value is still the quoted string
        ' "1" or "0".
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Via"") = ""1""")
      Else
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Via"") = ""0""")
      End If
      FS.writeline("DlgOptions.Ok.Click()")

      FS.close()

      router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")

    End If

    Time_used = CStr(CDbl(Time_used) + 1)

  End Sub

  ''' <summary>
  ''' Same flow, with code 346 and the "Line" cell.
  ''' </summary>
  Private Sub CheckBox_Lines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Lines.CheckedChanged
    Dim fso, FS As Object
    Dim sFile As String

    If Layoutswitch.Checked = True Then
      If disable_button_change = 0 Then
        'Bring up Filter dialog windows
        layout_App.Preference("InteractiveMode") = False
        layout_App.ProcessCommand(131)
        If CheckBox_Lines.Checked = True Then
          layout_App.ProcessParameter(3406, "346 1")
        Else
          layout_App.ProcessParameter(3406, "346 0")
        End If
        layout_App.ProcessParameter(3401, "") 'Click Ok
        layout_App.Preference("InteractiveMode") = True
      End If
    Else 'Editing in the router

      sFile = Application.StartupPath + "\viewtoolbar.MCR"

      fso = CreateObject("scripting.filesystemobject")

      FS = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)

      FS.writeline("Application.OpenOptionsDialog()")
      FS.writeline("DlgRoutingOptions.OnAmplitudeChange()")
      FS.writeline("DlgRoutingOptions.OnGapChange()")
      FS.writeline("DlgOptions.ActiveTab = ""Display""")
      If CheckBox_Lines.Checked = True Then
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Line"") = ""1""")
      Else
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Line"") = ""0""")
      End If
      FS.writeline("DlgOptions.Ok.Click()")

      FS.close()

      router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")

    End If

    Time_used = CStr(CDbl(Time_used) + 1)

  End Sub

  ''' <summary>
  ''' Same flow, with code 347 and the "Text" cell.
  ''' </summary>
  Private Sub CheckBox_Text_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Text.CheckedChanged
    Dim fso, FS As Object
    Dim sFile As String

    If Layoutswitch.Checked = True Then
      If disable_button_change = 0 Then
        'Bring up Filter dialog windows
        layout_App.Preference("InteractiveMode") = False
        layout_App.ProcessCommand(131)
        If CheckBox_Text.Checked = True Then
          layout_App.ProcessParameter(3406, "347 1")
        Else
          layout_App.ProcessParameter(3406, "347 0")
        End If
        layout_App.ProcessParameter(3401, "") 'Click Ok
        layout_App.Preference("InteractiveMode") = True
      End If
    Else 'Editing in the router

      sFile = Application.StartupPath + "\viewtoolbar.MCR"

      fso = CreateObject("scripting.filesystemobject")

      FS = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)

      FS.writeline("Application.OpenOptionsDialog()")
      FS.writeline("DlgRoutingOptions.OnAmplitudeChange()")
      FS.writeline("DlgRoutingOptions.OnGapChange()")
      FS.writeline("DlgOptions.ActiveTab = ""Display""")
      If CheckBox_Text.Checked = True Then
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Text"") = ""1""")
      Else
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Text"") = ""0""")
      End If
      FS.writeline("DlgOptions.Ok.Click()")

      FS.close()

      router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")

    End If

    Time_used = CStr(CDbl(Time_used) + 1)

  End Sub

  ''' <summary>
  ''' Same flow, with code 348 and the "Copper" cell.
  ''' </summary>
  Private Sub CheckBox_Copper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Copper.CheckedChanged
    Dim fso, FS As Object
    Dim sFile As String

    If Layoutswitch.Checked = True Then
      If disable_button_change = 0 Then
        'Bring up Filter dialog windows
        layout_App.Preference("InteractiveMode") = False
        layout_App.ProcessCommand(131)
        If CheckBox_Copper.Checked = True Then
          layout_App.ProcessParameter(3406, "348 1")
        Else
          layout_App.ProcessParameter(3406, "348 0")
        End If
        layout_App.ProcessParameter(3401, "") 'Click Ok
        layout_App.Preference("InteractiveMode") = True
      End If
    Else 'Editing in the router

      sFile = Application.StartupPath + "\viewtoolbar.MCR"

      fso = CreateObject("scripting.filesystemobject")

      FS = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)

      FS.writeline("Application.OpenOptionsDialog()")
      FS.writeline("DlgRoutingOptions.OnAmplitudeChange()")
      FS.writeline("DlgRoutingOptions.OnGapChange()")
      FS.writeline("DlgOptions.ActiveTab = ""Display""")
      If CheckBox_Copper.Checked = True Then
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Copper"") = ""1""")
      Else
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Copper"") = ""0""")
      End If
      FS.writeline("DlgOptions.Ok.Click()")

      FS.close()

      router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")

    End If

    Time_used = CStr(CDbl(Time_used) + 1)

  End Sub

  ''' <summary>
  ''' Same flow, with code 349; the router cell is named "Errors", plural, unlike the other cells.
  ''' </summary>
  Private Sub CheckBox_Errors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Errors.CheckedChanged
    Dim fso, FS As Object
    Dim sFile As String

    If Layoutswitch.Checked = True Then
      If disable_button_change = 0 Then
        'Bring up Filter dialog windows
        layout_App.Preference("InteractiveMode") = False
        layout_App.ProcessCommand(131)
        If CheckBox_Errors.Checked = True Then
          layout_App.ProcessParameter(3406, "349 1")
        Else
          layout_App.ProcessParameter(3406, "349 0")
        End If
        layout_App.ProcessParameter(3401, "") 'Click Ok
        layout_App.Preference("InteractiveMode") = True
      End If
    Else 'Editing in the router

      sFile = Application.StartupPath + "\viewtoolbar.MCR"

      fso = CreateObject("scripting.filesystemobject")

      FS = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)

      FS.writeline("Application.OpenOptionsDialog()")
      FS.writeline("DlgRoutingOptions.OnAmplitudeChange()")
      FS.writeline("DlgRoutingOptions.OnGapChange()")
      FS.writeline("DlgOptions.ActiveTab = ""Display""")
      If CheckBox_Errors.Checked = True Then
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Errors"") = ""1""")
      Else
        FS.writeline("DlgDisplayOptions.Colors.Cell(""Visible only"", ""Errors"") = ""0""")
      End If
      FS.writeline("DlgOptions.Ok.Click()")

      FS.close()

      router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")

    End If

    Time_used = CStr(CDbl(Time_used) + 1)

  End Sub

  ''' <summary>
  ''' Unlike the other handlers, this one sends two layout parameters and sets a numeric router
  ''' property instead of a colour cell.
  ''' </summary>
  Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
    Dim fso, FS As Object
    Dim sFile As String

    If Layoutswitch.Checked = True Then
      If disable_button_change = 0 Then
        'Bring up Filter dialog windows
        layout_App.Preference("InteractiveMode") = False
        layout_App.ProcessCommand(131)
        If CheckBox5.Checked = True Then
          ' Codes 557 and 484 always receive the same value, 15 when checked and 0 when not, so
          ' the pair is changed together.
          layout_App.ProcessParameter(3406, "557 15")
          layout_App.ProcessParameter(3406, "484 15")
        Else
          layout_App.ProcessParameter(3406, "557 0")
          layout_App.ProcessParameter(3406, "484 0")
        End If
        ' The single OK applies both parameters at once.
        layout_App.ProcessParameter(3401, "") 'Click Ok
        layout_App.Preference("InteractiveMode") = True
      End If
    Else 'Editing in the router

      sFile = Application.StartupPath + "\viewtoolbar.MCR"

      fso = CreateObject("scripting.filesystemobject")

      FS = fso.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)

      FS.writeline("Application.OpenOptionsDialog()")
      FS.writeline("DlgRoutingOptions.OnAmplitudeChange()")
      FS.writeline("DlgRoutingOptions.OnGapChange()")
      FS.writeline("DlgOptions.ActiveTab = ""Display""")
      If CheckBox5.Checked = True Then
        ' Connections takes a bare number with no quotes, so the macro line reads
        ' DlgDisplayOptions.Connections = 15.
        FS.writeline("DlgDisplayOptions.Connections = 15")
      Else
        FS.writeline("DlgDisplayOptions.Connections = 0")
      End If
      FS.writeline("DlgOptions.Ok.Click()")

      FS.close()

      ' Uses the same file and the same Macro1 entry as every other handler, overwriting whatever
      ' the last click wrote.
      router_App.RunMacro(Application.StartupPath + "\viewtoolbar.MCR", "Macro1")

    End If

    ' The counter moves on every change, including the layout case where disable_button_change
    ' suppressed the commands.
    Time_used = CStr(CDbl(Time_used) + 1)

  End Sub

#End Region

#End Region

End Class
