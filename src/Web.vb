''' <summary>
''' Opens a given web address by passing it straight to Process.Start.
''' </summary>
Module Web

    Public Sub OpenWeb(ByVal URL As String)
        System.Diagnostics.Process.Start(URL)
    End Sub

End Module
