' Drives a USB digital I/O board through the FTDI D2XX driver by exchanging short ASCII commands
' that end in a carriage return. mUSB_Open finds the board by its description string and must run
' before any other call; it stores the handle in mlngHandle, which every later driver call shares.
' Each port routine writes a two-letter command with hex arguments through mUSB_Write, reads one
' reply line with mUSB_Read, and retries up to three times, closing and reopening the device when
' the reply is empty. Output routines also keep a copy of each port's byte in mOut_Resv. Every
' reported error shows a message box and ends the program.
Imports Microsoft.VisualBasic.Compatibility

Friend Module USB_IOmini

  'FTDI status and purge codes

  Private Const mFT_OK As Short = 0 '// Status OK
  Private Const mFT_INVALID_HANDLE As Short = 1 '// The FT_HANDLE was invalid
  Private Const mFT_DEVICE_NOT_FOUND As Short = 2 '// Device not found
  Private Const mFT_DEVICE_NOT_OPENED As Short = 3 '// Device was not open
  Private Const mFT_IO_ERROR As Short = 4 '// An I/O error has occured in the driver
  Private Const mFT_INSUFFICIENT_RESOURCES As Short = 5 '// Insufficient resources
  Private Const mFT_PURGE_RX As Short = 1 '  // Purge receive buffer
  Private Const mFT_PURGE_TX As Short = 2 ' // Purge transmit buffer

  Private Declare Function FT_OpenEx Lib "FTD2XX.DLL" (ByRef DeviceNumber As Byte, ByVal flag As Integer, ByRef InHandle As Integer) As Integer
  Private Declare Function FT_Open Lib "FTD2XX.DLL" (ByVal intDeviceNumber As Short, ByRef lngHandle As Integer) As Integer
  Private Declare Function FT_Close Lib "FTD2XX.DLL" (ByVal lngHandle As Integer) As Integer

  '-------

  'FT232BM (Rx) Input Functions

  Private Declare Function FT_Read Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal lpszBuffer As String, ByVal lngBufferSize As Integer, ByRef lngBytesReturned As Integer) As Integer

  'FT232BM (Tx) Output Functions
  Private Declare Function FT_Write Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal lpszBuffer As String, ByVal lngBufferSize As Integer, ByRef lngBytesWritten As Integer) As Integer
  'FT232BM RS-232 Configuration Functions

  Private Declare Function FT_SetBaudRate Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal lngBaudRate As Integer) As Integer
  Private Declare Function FT_SetDataCharacteristics Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal byWordLength As Byte, ByVal byStopBits As Byte, ByVal byParity As Byte) As Integer
  Private Declare Function FT_SetFlowControl Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal intFlowControl As Short, ByVal byXonChar As Byte, ByVal byXoffChar As Byte) As Integer

  Private Declare Function FT_ResetDevice Lib "FTD2XX.DLL" (ByVal lngHandle As Integer) As Integer
  Private Declare Function FT_SetDtr Lib "FTD2XX.DLL" (ByVal lngHandle As Integer) As Integer
  Private Declare Function FT_ClrDtr Lib "FTD2XX.DLL" (ByVal lngHandle As Integer) As Integer
  Private Declare Function FT_SetRts Lib "FTD2XX.DLL" (ByVal lngHandle As Integer) As Integer
  Private Declare Function FT_ClrRts Lib "FTD2XX.DLL" (ByVal lngHandle As Integer) As Integer
  Private Declare Function FT_GetModemStatus Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByRef lngModemStatus As Integer) As Integer
  Private Declare Function FT_Purge Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal lngMask As Integer) As Integer
  Private Declare Function FT_GetStatus Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByRef lngRxBytes As Integer, ByRef lngTxBytes As Integer, ByRef lngEventsDWord As Integer) As Integer
  Private Declare Function FT_GetQueueStatus Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByRef lngRxBytes As Integer) As Integer
  '-------

  'FT232BM Extended Functions
  Private Declare Function FT_GetEventStatus Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByRef lngEventsDWord As Integer) As Integer
  Private Declare Function FT_SetChars Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal byEventChar As Byte, ByVal byEventCharEnabled As Byte, ByVal byErrorChar As Byte, ByVal byErrorCharEnabled As Byte) As Integer
  'FT232BM Future Functions
  Private Declare Function FT_SetTimeouts Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal lngReadTimeout As Integer, ByVal lngWriteTimeout As Integer) As Integer

  Private Declare Function FT_SetBreakOn Lib "FTD2XX.DLL" (ByVal lngHandle As Integer) As Integer
  Private Declare Function FT_SetBreakOff Lib "FTD2XX.DLL" (ByVal lngHandle As Integer) As Integer

  ''' <summary>
  ''' Handle filled by FT_OpenEx and passed to every later driver call; it is valid only while
  ''' mOpenFlg is True.
  ''' </summary>
  Public mlngHandle As Integer
  Public mstrWriteBuffer As String
  Public mlngBytesWritten As Integer
  Public mstrRead As String
  Public mlngBytesRead As Integer
  Public mlngTotalBytesRead As Integer
  Public mstrLoggerBuffer As String

  ' Global Control Variables

  Public mflFailed As Boolean
  Public mflTimedout As Boolean
  Public mflFatalError As Boolean

  ''' <summary>
  ''' Milliseconds since system start; only mWaitH uses it, to busy-wait.
  ''' </summary>
  Public Declare Function GetTickCount Lib "kernel32" () As Integer

  Public mftStatus As Integer

  ' Global read buffer: A string with 128 characters.
  Public mstrReadBuffer As New VB6.FixedLengthString(128)
  ''' <summary>
  ''' Holds the last single character read, which mUSB_Read compares to a carriage return.
  ''' </summary>
  Public mstrReadData As String
  Public mEndOfData As Boolean
  Public mEndOfData1 As Boolean

  ''' <summary>
  ''' Description that FT_OpenEx matches; mUSB_Open copies it into a zero-terminated byte array.
  ''' </summary>
  Private Const mDescript As String = "ADK USB-I/O(mini)"

  ''' <summary>
  ''' Set only after open, timeouts and purge have all succeeded; mUSB_Close does nothing while it
  ''' is False.
  ''' </summary>
  Public mOpenFlg As Boolean
  Public mStatus_data(4) As Byte
  ''' <summary>
  ''' mGetIOport fills indices 0 to 15 from a single "EB" reply.
  ''' </summary>
  Public mBlock_IO_data(16) As Byte
  ''' <summary>
  ''' Copy of the last value sent to output ports 0 to 7: mPortOut replaces a byte, mBitOn and
  ''' mBitOff change one bit, and mAllInit and mAllOutCls zero indices 0 to 8.
  ''' </summary>
  Public mOut_Resv(8) As Byte
  ''' <summary>
  ''' Set to 1 when the "EE" reply names the board "O12-I08", otherwise 0; mStatus_data(0) mirrors
  ''' it.
  ''' </summary>
  Public mExtIoF As Short

  Public mVerStr As String

  Public mRxd(32) As Byte
  '
  '*******************************************************************
  Public Sub mUSB_Open()
    Dim w_pt As Short
    Dim w_DESC(32) As Byte

    mflFailed = True
    ' Elements past the 17 copied characters stay 0, so the 33-element array gives the driver a
    ' zero-terminated string.
    For w_pt = 1 To Len(mDescript)
      w_DESC(w_pt - 1) = Asc(Mid$(mDescript, w_pt, 1))
    Next w_pt
    ' Flag 2 asks D2XX to open by description; on success the handle is written into mlngHandle.
    If FT_OpenEx(w_DESC(0), 2, mlngHandle) <> mFT_OK Then
      mDspErrMs("USB I/O board is not found")
      Exit Sub
    End If
    ' The 1000 ms read timeout makes each FT_Read in mUSB_Read return with zero bytes if the board
    ' stays silent, which mUSB_Read treats as a timeout.
    If FT_SetTimeouts(mlngHandle, 1000, 0) <> mFT_OK Then
      mDspErrMs("SetFlowControl Failed")
      mUSB_Close()
      Exit Sub
    End If
    ' Discarding both queues means the first reply read belongs to the first command sent.
    If FT_Purge(mlngHandle, mFT_PURGE_RX Or mFT_PURGE_TX) <> mFT_OK Then
      mDspErrMs("Buff Reset Failed")
      mUSB_Close()
      Exit Sub
    End If
    mOpenFlg = True
  End Sub
  '
  '-------------------------------------------------------------
  '
  Public Sub mUSB_Close()
    ' This guard lets callers close unconditionally; without it FT_Close would get a handle that
    ' is already closed or was never opened.
    If mOpenFlg = False Then Exit Sub
    If FT_Close(mlngHandle) <> mFT_OK Then
      mDspErrMs("Close Failed")
      Exit Sub
    End If
    mOpenFlg = False
  End Sub
  '
  '-------------------------------------------------------------
  '
  Public Sub mUSB_Write(ByVal WrtMes As String)
    ' Commands end with a carriage return; for example "ET" goes out as the three bytes E, T and
    ' CR.
    mstrWriteBuffer = WrtMes + Chr(13)
    mlngBytesWritten = 0
    If FT_Write(mlngHandle, mstrWriteBuffer, Len(mstrWriteBuffer), mlngBytesWritten) <> mFT_OK Then
      mDspErrMs("Write Failed")
      Exit Sub
    End If
  End Sub
  '
  '-------------------------------------------------------------
  '
  Public Function mUSB_Read(ByVal rtf As Short) As String
    ' The loop reads one byte per FT_Read call and builds the line until a carriage return
    ' arrives, a read returns zero bytes, or a status other than OK or IO_ERROR comes back.
    mflTimedout = False
    mflFatalError = False
    mlngTotalBytesRead = 0
    mEndOfData = False
    mEndOfData1 = False

    mstrRead = ""

    Do
      mlngBytesRead = 0
      mftStatus = FT_Read(mlngHandle, mstrReadBuffer.Value, 1, mlngBytesRead)
      If mEndOfData = True Then
        If mstrReadData = Chr(13) Then
          mEndOfData1 = True
          Exit Do
        End If
      End If
      If (mftStatus = mFT_OK) Or (mftStatus = mFT_IO_ERROR) Then
        If mlngBytesRead > 0 Then
          mstrReadData = Left(mstrReadBuffer.Value, 1)
          If mstrReadData = Chr(13) Then
            mEndOfData = True
          Else
            ' Control characters below space, such as line feed, are dropped, so the result holds
            ' only printable text; the carriage return itself is never appended.
            If mstrReadData >= " " Then mstrRead = mstrRead + mstrReadData
          End If
        Else
          ' Zero bytes with a good status means the read timeout expired; any partial text is
          ' discarded because the function then returns "".
          mflTimedout = True
        End If
      Else
        mflFatalError = True
      End If
    Loop Until (mEndOfData Or mEndOfData1 Or mflTimedout Or mflFatalError)
    If mflTimedout = True Then
      ' When rtf is 0 the message is shown, which ends the program; every caller here passes 1, so
      ' a timeout just yields "" and the caller's retry loop handles it.
      If rtf = 0 Then
        mDspErrMs("FT_Read timeout")
      End If
      mUSB_Read = ""
    ElseIf mflFatalError = True Then
      If rtf = 0 Then
        mDspErrMs("FT_Read error")
      End If
      mUSB_Read = ""
    Else
      mUSB_Read = mstrRead
    End If
  End Function
  '*******************************************************************
  Public Sub mAllInit()
    Dim w_pt As Short
    Dim i_cnt As Short
    Dim w_st As String
    '
    i_cnt = 3
    Do
      mUSB_Write("ET")
      w_st = mUSB_Read(1)
      If w_st = "" Then
        mUSB_Close_ReOpen()
      End If
      If w_st = "ET" Then
        Exit Do
      End If
      i_cnt = i_cnt - 1
      If i_cnt <= 0 Then
        mDspErrMs("Write response error")
        Exit Sub
      End If
    Loop
    For w_pt = 0 To 8
      mOut_Resv(w_pt) = 0
    Next w_pt
  End Sub
  '
  '--------------------------------------------------------------
  '
  Public Sub mAllOutCls()
    Dim w_pt As Short
    Dim i_cnt As Short
    Dim w_st As String
    '
    i_cnt = 3
    Do
      mUSB_Write("EC")
      w_st = mUSB_Read(1)
      If w_st = "" Then
        mUSB_Close_ReOpen()
      End If
      If w_st = "EC" Then
        Exit Do
      End If
      i_cnt = i_cnt - 1
      If i_cnt <= 0 Then
        mDspErrMs("Write response error")
        Exit Sub
      End If
    Loop
    For w_pt = 0 To 8
      mOut_Resv(w_pt) = 0
    Next
  End Sub
  '
  '-------------------------------------------------------------
  '   Dev   : Output  by port
  '   Input : PT = Port/Dev
  '           DT = Data
  '  Return :
  Public Sub mPortOut(ByVal PT As Short, ByVal DT As Short)
    Dim w_st As String
    Dim i_cnt As Short
    '
    If PT > 7 Then Exit Sub
    mOut_Resv(PT) = DT
    i_cnt = 3
    Do
      ' Example: PT=2 and DT=10 give "EO2" + Right("0A",2) = "EO20A"; Right keeps two hex digits,
      ' so DT=300 sends only "2C".
      mUSB_Write("EO" + Hex(PT) + Right("0" + Hex(DT), 2))
      w_st = mUSB_Read(1)
      If w_st = "" Then
        mUSB_Close_ReOpen()
      End If
      If w_st = "EO" Then
        Exit Do
      End If
      i_cnt = i_cnt - 1
      If i_cnt <= 0 Then
        mDspErrMs("Write response error")
        Exit Do
      End If
    Loop
  End Sub
  '
  '-------------------------------------------------------------
  '   Dev   : Input  by port
  '   Input : PT = Port/Dev
  '  Return :           DT = Data
  Public Function mPortQinp(ByVal PT As Short) As Short
    Dim w_st As String
    Dim i_cnt As Short
    '
    If PT > 7 Then Return Nothing
    i_cnt = 3
    Do
      mUSB_Write("EO" + Hex(PT))
      w_st = mUSB_Read(1)
      If w_st = "" Then
        mUSB_Close_ReOpen()
      End If
      If Left(w_st, 2) = "EO" Then
        Exit Do
      End If
      i_cnt = i_cnt - 1
      If i_cnt <= 0 Then
        mDspErrMs("Write response error")
        Return Nothing
      End If
    Loop
    ' Skips the first three reply characters and parses the next two as hex; for example, a reply
    ' of "EO", one character, then "3F" returns Val("&H3F") = 63.
    Return Val("&H" + Mid(w_st, 4, 2))
  End Function
  '
  '-------------------------------------------------------------
  '   Dev   : Set bit output
  '   Input : PT = Port
  '           BT = Bit position
  '  Return :
  Public Sub mBitOn(ByVal PT As Short, ByVal BT As Short)
    Dim w_st As String
    Dim i_cnt As Short
    '
    If PT > 7 Or BT > 7 Then Exit Sub
    ' For example, BT=3 with a stored &H05 gives &H0D, and port 2 bit 3 is sent as "EN23".
    mOut_Resv(PT) = mOut_Resv(PT) Or 2 ^ BT
    i_cnt = 3
    Do
      mUSB_Write("EN" + Hex(PT) + Hex(BT))
      w_st = mUSB_Read(1)
      If w_st = "" Then
        mUSB_Close_ReOpen()
      End If
      If w_st = "EN" Then
        Exit Do
      End If
      i_cnt = i_cnt - 1
      If i_cnt <= 0 Then
        mDspErrMs("Write response error")
        Exit Do
      End If
    Loop
  End Sub
  '
  '-------------------------------------------------------------
  '   Dev   : Reset bit output
  '   Input : PT = Port
  '           BT = Bit position
  '  Return :
  Public Sub mBitOff(ByVal PT As Short, ByVal BT As Short)
    Dim w_st As String
    Dim i_cnt As Short
    '
    If PT > 7 Or BT > 7 Then Exit Sub
    ' Not binds before And, so BT=3 gives (Not 8) And 255 = 247, and a stored &H0D becomes &H05.
    mOut_Resv(PT) = mOut_Resv(PT) And (Not 2 ^ BT And 255)
    i_cnt = 3
    Do
      mUSB_Write("EF" + Hex(PT) + Hex(BT))
      w_st = mUSB_Read(1)
      If w_st = "" Then
        mUSB_Close_ReOpen()
      End If
      If w_st = "EF" Then
        Exit Do
      End If
      i_cnt = i_cnt - 1
      If i_cnt <= 0 Then
        mDspErrMs("Write response error")
        Exit Do
      End If
    Loop
  End Sub
  '
  '-------------------------------------------------------------
  '   Dev   : Input  by port
  '   Input : PT = Port/Dev
  '  Return :           DT = Data
  Public Function mPortIinp(ByVal PT As Short) As Short
    Dim w_st As String
    Dim i_cnt As Short
    '
    If PT > 7 Then Return Nothing
    i_cnt = 3
    Do
      mUSB_Write("EI" + Hex(PT))
      w_st = mUSB_Read(1)
      If w_st = "" Then
        mUSB_Close_ReOpen()
      End If
      If Left(w_st, 2) = "EI" Then
        Exit Do
      End If
      i_cnt = i_cnt - 1
      If i_cnt <= 0 Then
        mDspErrMs("Write response error")
        Return Nothing
      End If
    Loop
    ' Parses characters 4 and 5 of the "EI" reply as hex, as mPortQinp does.
    Return Val("&H" + Mid(w_st, 4, 2))
  End Function
  '
  '-------------------------------------------------------------
  '   Dev   : Read I/O port data
  '   Input :
  '  Return :
  Public Sub mGetIOport()
    Dim w_pt As Short
    Dim i_cnt As Short
    Dim w_st As String
    '
    i_cnt = 3
    Do
      mUSB_Write("EB")
      w_st = mUSB_Read(1)
      If w_st = "" Then
        mUSB_Close_ReOpen()
      End If
      If Left(w_st, 2) = "EB" Then
        Exit Do
      End If
      i_cnt = i_cnt - 1
      If i_cnt <= 0 Then
        mDspErrMs("Write response error")
        Exit Sub
      End If
    Loop
    ' Byte n comes from characters 4+2n and 5+2n, so byte 0 uses characters 4 to 5 and byte 15
    ' uses characters 34 to 35.
    For w_pt = 0 To 15
      mBlock_IO_data(w_pt) = Val("&H" + Mid(w_st, 4 + w_pt * 2, 2))
    Next
  End Sub
  '
  Private Sub mUSB_Close_ReOpen()
    '
    mWaitH(10)
    ' The 10 ms pauses surround close and reopen; mUSB_Open gives the new handle fresh timeouts
    ' and empty buffers.
    mUSB_Close()
    mWaitH(10)
    mUSB_Open()
    mWaitH(10)
  End Sub
  '
  '=========================================================
  '   Dev   : Read board revision
  '   Input :
  '  Return :
  Public Sub mGetStatus()
    Dim i_cnt As Short
    Dim w_st As String
    '
    i_cnt = 3
    Do
      mUSB_Write("EE")
      ' Pauses 10 ms before reading the reply; the read itself still waits up to the 1000 ms
      ' timeout.
      mWaitH(10)
      w_st = mUSB_Read(1)
      If w_st = "" Then
        mUSB_Close_ReOpen()
      End If
      If Left(w_st, 2) = "EE" Then
        Exit Do
      End If
      i_cnt = i_cnt - 1
      If i_cnt <= 0 Then
        mDspErrMs("Write response error")
        Exit Sub
      End If
    Loop
    ' Characters 4 to 10 of the reply carry the board type, and only an exact "O12-I08" marks the
    ' extended variant.
    If Mid(w_st, 4, 7) = "O12-I08" Then
      mStatus_data(0) = 1
      mExtIoF = 1
    Else
      mStatus_data(0) = 0
      mExtIoF = 0
    End If
    mWaitH(10)
    i_cnt = 3
    ' The version query retries until a reply starts with "U"; unlike the other loops, an empty
    ' reply here does not reopen the device. The whole reply is kept in mVerStr.
    Do
      mUSB_Write("V")
      mWaitH(10)
      w_st = mUSB_Read(1)
      If Left(w_st, 1) = "U" Then
        Exit Do
      End If
      i_cnt = i_cnt - 1
      If i_cnt <= 0 Then
        mDspErrMs("Write response error")
        Exit Sub
      End If
    Loop
    mVerStr = w_st
  End Sub
  '
  '-------------------------------------------------------------
  '   Dev   : Wait (ms)
  '   Input : TW = Wait time(ms)
  '  Return :
  Sub mWaitH(ByVal tw As Short)
    ' Static, but it is reset on every call, so each call times its own interval.
    Static mTimeW1 As Integer
    '
    mTimeW1 = GetTickCount()
    Do
      ' This busy loop blocks the calling thread for at least tw milliseconds of tick count.
      If GetTickCount() - mTimeW1 >= tw Then Exit Do
    Loop
  End Sub
  '
  '-------------------------------------------------------------
  '   Dev   : Display error message
  '   Input : Mess = Error message
  '  Return :
  Public Sub mDspErrMs(ByVal mess As String)
    MsgBox(mess)
    ' After the message box, the main form's default instance is closed and End stops the program,
    ' so no caller statement after a mDspErrMs call runs.
    FrmUsbIoMini.DefInstance.Close()
    End
  End Sub

End Module
