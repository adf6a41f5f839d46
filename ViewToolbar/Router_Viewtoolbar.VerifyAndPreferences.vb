' Each toolbar button sends one command to one of two host applications, chosen by Layoutswitch.
' When it is checked, a numeric command goes straight to layout_App; otherwise a script is written
' to viewtoolbar.MCR in the startup folder and router_App runs it. Both handlers share that file
' path, so each click replaces the previous script.
Option Explicit

Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form



    Private Sub Verify_design_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Verify_design.Click

        If Layoutswitch.Checked Then

            layout_App.ProcessCommand(183)

        Else


            Dim objTextFile, objFSO As Object

            Dim strmacroFile As String


            strmacroFile = Application.StartupPath + "\viewtoolbar.MCR"

            objFSO = CreateObject("scripting.filesystemobject")

            ' The True argument overwrites any existing file, so only this click's lines remain.
            objTextFile = objFSO.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)

            objTextFile.writeline("Application.ExecuteCommand(""Verify Design"")")


            ' Closing first makes sure the written line is on disk before RunMacro reads the file.
            objTextFile.close()

            router_App.RunMacro(strmacroFile, "Macro1")
        End If
    End Sub

    Private Sub Preferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preferences.Click

        If Layoutswitch.Checked Then

            layout_App.ProcessCommand(968)

        Else


            Dim objTextFile, objFSO As Object

            Dim strmacroFile As String


            strmacroFile = Application.StartupPath + "\viewtoolbar.MCR"

            objFSO = CreateObject("scripting.filesystemobject")

            objTextFile = objFSO.createtextfile(Application.StartupPath + "\viewtoolbar.MCR", True)

            objTextFile.writeline("Application.OpenOptionsDialog()")

            ' Chr(34) wraps Global in quotes, producing DlgOptions.ActiveTab = "Global".
            objTextFile.writeline("DlgOptions.ActiveTab = " + Chr(34) + "Global" + Chr(34))


            objTextFile.close()

            router_App.RunMacro(strmacroFile, "Macro1")

        End If


    End Sub


End Class
