''' <summary>
''' The program's jobs, through the form's handlers and the module's calls, against the board.
''' </summary>
<Collection("Board")>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Both colours are compared with the values Colour returns, so they are in the BGR order that
    ''' ColorTranslator.ToOle gives, not the ARGB order of Color.ToArgb.
    ''' </summary>
    Private Const OnColour As Integer = &HFF
    Private Const OffColour As Integer = &HC0C0FF
    ''' <summary>
    ''' Set by Start and closed by Dispose, so each test gets a fresh window.
    ''' </summary>
    Private Form As FrmUsbIoMini

    ''' <summary>Starts the program's window as Main does, with the board plugged in.</summary>
    Private Sub Start()
        PlugIn("A5")
        Form = New FrmUsbIoMini()
        ' Code that reaches the window through the shared DefInstance then finds this instance.
        FrmUsbIoMini.DefInstance = Form
        Form.Show()
        Poll()
    End Sub

    ''' <summary>Lets the window's timer poll the board a few times.</summary>
    Private Sub Poll()
        ' The wait is by time, not by tick count: DoEvents runs the window's messages on this
        ' thread, so Timer1's ticks fire only inside this loop.
        Dim Deadline As Date = Now.AddMilliseconds(300)
        Do While Now < Deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Function Colour(ByVal b As Button) As Integer
        Return ColorTranslator.ToOle(b.BackColor)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The window may already be closed, as in ClosingTheWindowClosesTheBoard.
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
        mUSB_Close()
    End Sub

    <Fact>
    Public Sub StartOpensAndInitialisesTheBoardAndPolls()
        ' Port 0 is set to &H5A on an earlier open, so the zero checks below show that Start
        ' cleared the output.
        PlugIn("A5")
        mUSB_Open()
        mPortOut(0, &H5A)
        mUSB_Close()
        Start()
        Assert.True(mOpenFlg)
        Assert.Equal(1S, mExtIoF)
        Assert.StartsWith("U", mVerStr)
        Assert.Equal(0S, mPortQinp(0))
        Assert.Equal(0, mOut_Resv(0))
        Assert.True(Form.Timer1.Enabled)
        Assert.False(Form.In0(0).Enabled)
    End Sub

    <Fact>
    Public Sub PollingShowsIn0AndTheOutputs()
        Start()
        ' &H81 sets bits 0 and 7 and &H2 sets bit 1. Input A5 is binary 10100101, so In0 bits 0,
        ' 2, 5 and 7 are lit.
        mPortOut(0, &H81)
        mPortOut(1, &H2)
        Poll()
        For I As Short = 0 To 7
            Assert.Equal(If(I = 0 Or I = 2 Or I = 5 Or I = 7, &HFFFF00, &HFFFFC0), Colour(Form.In0(I)))
            Assert.Equal(If(I = 0 Or I = 7, OnColour, OffColour), Colour(Form.Out0(I)))
        Next
        For I As Short = 0 To 3
            Assert.Equal(If(I = 1, OnColour, OffColour), Colour(Form.Out1(I)))
        Next
    End Sub

    <Theory>
    <InlineData(0S, 2S)>
    <InlineData(1S, 3S)>
    Public Sub OutputButtonSwitchesItsOutputOnAndOff(ByVal Port As Short, ByVal Bit As Short)
        Start()
        Dim Output As Button = If(Port = 0, Form.Out0(Bit), Form.Out1(Bit))
        Output.PerformClick()
        ' Port outputs start at zero after Start, so one click gives only this bit: 4 for bit 2, 8
        ' for bit 3.
        Assert.Equal(CShort(2 ^ Bit), mPortQinp(Port))
        Assert.Equal(OnColour, Colour(Output))
        Output.PerformClick()
        Assert.Equal(0S, mPortQinp(Port))
        Assert.Equal(OffColour, Colour(Output))
    End Sub

    <Fact>
    Public Sub OutClearTurnsAllOutputsOff()
        Start()
        mPortOut(0, &HFF)
        mPortOut(1, &HF)
        Form.OutClear.PerformClick()
        Assert.Equal(0S, mPortQinp(0))
        Assert.Equal(0S, mPortQinp(1))
    End Sub

    <Fact>
    Public Sub OutTestEndsWithPort0Off()
        Start()
        mPortOut(0, &H5A)
        ' Only the end state is checked, starting from &H5A.
        Form.OutTst.PerformClick()
        Assert.Equal(0S, mPortQinp(0))
    End Sub

    <Fact>
    Public Sub In0ToOut0CopiesTheInputs()
        Start()
        ' Rewriting the board file after Start changes what the next read of the inputs returns.
        PlugIn("3C")
        Form.IntoOut.PerformClick()
        Assert.Equal(CShort(&H3C), mPortQinp(0))
    End Sub

    <Fact>
    Public Sub ClosingTheWindowClosesTheBoard()
        Start()
        Form.Close()
        Assert.False(mOpenFlg)
    End Sub
End Class
