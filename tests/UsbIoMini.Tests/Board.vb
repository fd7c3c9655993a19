''' <summary>
''' Plugs in the board of the D2XX driver stand-in (stubs/ftd2xx.c), which the tests run against.
''' </summary>
Friend Module Board
    Private ReadOnly BoardFile As String = Path.Combine(Path.GetTempPath(), "UsbIoMini.Tests.board")

    ''' <summary>Plugs the board in with these inputs, two hex digits a port, port 0 first.</summary>
    Public Sub PlugIn(ByVal Inputs As String)
        File.WriteAllText(BoardFile, Inputs & vbLf)
        Environment.SetEnvironmentVariable("FTD2XX_STUB_BOARD", BoardFile)
    End Sub
End Module
