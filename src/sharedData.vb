''' <summary>
''' The program's shared state, set by the configuration window.
''' </summary>
Module sharedData
    Public firstRun As Boolean
    Public WorkingDirectory As String
    Public PicoScopeDirectory As String
    Public TestDevice As String
    Public workFile As String

    ''' <summary>
    ''' Creates a device's work file with a first line saying who created it and when. An existing
    ''' file is left as it is, so that its data is never wiped.
    ''' </summary>
    Public Sub fileCreatedby(file As String)
        If Not IO.File.Exists(file) Then
            IO.File.WriteAllText(file, "Created by " & Environment.UserName & " on " & DateTime.Now.ToString() & vbCrLf)
        End If
    End Sub
End Module
