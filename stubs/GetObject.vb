' Stand-in for the VB run-time's GetObject(, class), compiled into the toolbar. The run-time on this
' machine has no table of running programs, so it would raise error 429 every time. This one hands
' back the running program for a class: made once with CreateObject(class) and kept, so switching
' a host off and on finds the same program. A call with a path goes to the run-time as before.
Module RunningObjects

    Private ReadOnly running As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If PathName IsNot Nothing Then Return Interaction.GetObject(PathName, [Class])
        If Not running.ContainsKey([Class]) Then running([Class]) = CreateObject([Class])
        Return running([Class])
    End Function

End Module
