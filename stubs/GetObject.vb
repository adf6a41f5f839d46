' Stand-in for the VB run-time's GetObject(, class), compiled into the toolbar. The run-time on this
' machine has no table of running programs, so it would raise error 429 every time. This one hands
' back the running program for a class: made with CreateObject(class) and kept until it quits, so
' switching a host off and on finds the same program, and after it quits the next call makes it anew.
' A call with a path goes to the run-time as before.
Module RunningObjects

    Private ReadOnly running As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If PathName IsNot Nothing Then Return Interaction.GetObject(PathName, [Class])
        If Not running.ContainsKey([Class]) Then
            Dim host As Object = CreateObject([Class])
            If TypeOf host Is PowerPCB.Application Then AddHandler CType(host, PowerPCB.Application).Quit, Sub() running.Remove([Class])
            If TypeOf host Is BlazeRouter.Application Then AddHandler CType(host, BlazeRouter.Application).Quit, Sub() running.Remove([Class])
            running([Class]) = host
        End If
        Return running([Class])
    End Function

End Module
