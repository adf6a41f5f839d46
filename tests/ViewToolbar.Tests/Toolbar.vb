Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the toolbar opened as Sub Main opens it, its private fields, the files it
''' writes beside the program, and the modal windows (MsgBox, form2) it raises, closed here.
''' </summary>
Module Toolbar

    Public ReadOnly IniPath As String = Application.StartupPath & "\Viewtoolbar.ini"
    Public ReadOnly MacroPath As String = Application.StartupPath & "\viewtoolbar.MCR"

    Function Open() As Router_Viewtoolbar
        Dim f As New Router_Viewtoolbar()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Forgets the host programs the toolbar attached to, so the next switch makes them anew from
    ''' the design a test names (the run-time's GetObject keeps each one for the whole process).
    ''' </summary>
    Sub ForgetHosts()
        Dim running = GetType(Router_Viewtoolbar).Assembly.GetType("ViewToolbar.RunningObjects").GetField("running", BindingFlags.NonPublic Or BindingFlags.Static)
        CType(running.GetValue(Nothing), IDictionary).Clear()
    End Sub

    ''' <summary>The lines the host stand-ins print while action runs.</summary>
    Function Printed(action As Action) As String()
        Dim out = Console.Out
        Dim captured As New IO.StringWriter()
        Console.SetOut(captured)
        Try
            action()
        Finally
            Console.SetOut(out)
        End Try
        Return captured.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Lets the UI thread run until done holds, or two seconds pass.</summary>
    Sub WaitFor(done As Func(Of Boolean))
        Dim until = DateTime.Now.AddSeconds(2)
        While Not done() AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>A private field; for a WithEvents one, the field VB keeps it in ("_" &amp; name).</summary>
    Function Field(owner As Object, name As String) As Object
        Dim found = If(owner.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance),
                       owner.GetType().GetField("_" & name, BindingFlags.NonPublic Or BindingFlags.Instance))
        Return found.GetValue(owner)
    End Function

    Function Form2Of(f As Router_Viewtoolbar) As Form2
        Return CType(Field(f, "form2"), Form2)
    End Function

    ''' <summary>
    ''' Runs action; each modal window it opens is handed to onShown (when given), then closed.
    ''' Returns the message of each MsgBox, or the title of any other window.
    ''' </summary>
    Function Answering(action As Action, Optional onShown As Action(Of Form) = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each window As Form In New ArrayList(Application.OpenForms)
                    If window.Modal AndAlso window.Visible Then
                        Dim message = window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        shown.Add(If(message Is Nothing, window.Text, CStr(message.GetValue(window))))
                        If onShown IsNot Nothing Then onShown(window)
                        window.Close()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return shown
    End Function

End Module
