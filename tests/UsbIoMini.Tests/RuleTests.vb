''' <summary>
''' The rules of the module's board calls that the jobs rest on, against the board.
''' </summary>
<Collection("Board")>
Public Class RuleTests
    Implements IDisposable

    ''' <summary>
    ''' The "Board" collection has xUnit run these tests one at a time, since they share the board
    ''' file and module state. Each test opens a board with all inputs at 00.
    ''' </summary>
    Public Sub New()
        PlugIn("00")
        mUSB_Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mUSB_Close()
    End Sub

    <Fact>
    Public Sub OutputCommandsGivePortAndDataInHex()
        ' Port 3 and data 10 give "EO", one digit for the port, two hex digits "0A" for the data,
        ' then CR.
        mPortOut(3, 10)
        Assert.Equal("EO30A" & vbCr, mstrWriteBuffer)
        mBitOn(2, 5)
        Assert.Equal("EN25" & vbCr, mstrWriteBuffer)
        mBitOff(2, 5)
        Assert.Equal("EF25" & vbCr, mstrWriteBuffer)
    End Sub

    <Fact>
    Public Sub APortOrBitPast7SendsNothing()
        ' Cleared first, so any command sent would show.
        mstrWriteBuffer = ""
        mPortOut(8, 1)
        mBitOn(8, 0)
        mBitOn(0, 8)
        mBitOff(8, 0)
        mBitOff(0, 8)
        Assert.Equal("", mstrWriteBuffer)
    End Sub

    <Fact>
    Public Sub BitsAreSetAndClearedInTheOutputShadow()
        ' Bit 3 then bit 0 gives 8 + 1 = 9 in the shadow, and clearing bit 3 leaves 1.
        mPortOut(0, 0)
        mBitOn(0, 3)
        mBitOn(0, 0)
        Assert.Equal(9, mOut_Resv(0))
        mBitOff(0, 3)
        Assert.Equal(1, mOut_Resv(0))
    End Sub

    <Fact>
    Public Sub PortReadsTakeTheValueFromCharacters4And5()
        mPortOut(2, &HA5)
        Assert.Equal(CShort(&HA5), mPortQinp(2))
        ' "00C3" gives port 0 the value 00 and port 1 the value C3.
        PlugIn("00C3")
        Assert.Equal(CShort(&HC3), mPortIinp(1))
    End Sub

    <Fact>
    Public Sub BlockReadFillsTheIoData()
        PlugIn("5A")
        mPortOut(0, &H12)
        mPortOut(1, 3)
        ' Filled with 7, so the zeros expected in bytes 3 to 15 show that the block read wrote all
        ' 16 bytes.
        For I As Integer = 0 To 15
            mBlock_IO_data(I) = 7
        Next
        mGetIOport()
        Dim Expected(15) As Byte
        Expected(0) = &H5A
        Expected(1) = &H12
        Expected(2) = 3
        Assert.Equal(Expected, mBlock_IO_data.Take(16))
    End Sub

    <Fact>
    Public Sub ReadEndsEachReplyAtCr()
        ' Two replies in one write. Each read returns one of them without its CR.
        mUSB_Write("ET" & vbCr & "EC")
        Assert.Equal("ET", mUSB_Read(1))
        Assert.Equal("EC", mUSB_Read(1))
    End Sub

    <Fact>
    Public Sub NoAnswerGivesAnEmptyReply()
        mUSB_Write("XX")
        Assert.Equal("", mUSB_Read(1))
        Assert.True(mflTimedout)
    End Sub
End Class
