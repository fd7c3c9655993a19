' Runs a Windows form that works a USB digital I/O unit through the shared m* routines. Load keeps
' the timer off until the device is opened, its status read and mAllInit run. Each tick then reads
' the ports into mBlock_IO_data and repaints the input and output buttons from those bits. Clicks
' write bits or whole bytes to ports 0 and 1. Closing stops the timer before closing the device,
' so no tick polls a closed device.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class FrmUsbIoMini
    Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As FrmUsbIoMini
    Private Shared m_InitializingDefInstance As Boolean

    Public Sndn As Integer
	'----------------------------------------------------------------------
	' USB-IOMINI-A10 操作プログラム
	'----------------------------------------------------------------------

    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New FrmUsbIoMini())
    End Sub

	Public Sub New()
		MyBase.New()
		' Only the first registered instance becomes the default; later forms leave it unchanged.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' When this class holds the entry point, the first form built becomes the default
				' instance; a reflection failure is ignored and leaves it unset.
				Try
					'スタートアップ フォームについては、最初に作成されたインスタンスが既定インスタンスになります。
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

	Public Shared Property DefInstance() As FrmUsbIoMini
		Get
			' A new instance is built here if none exists or the old one was disposed; the flag
			' makes the constructor register it.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New FrmUsbIoMini()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As FrmUsbIoMini)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub FrmUsbIoMini_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim I As Short
		' This moves the default instance, which is this form when it was created as the startup
		' form.
		DefInstance.Top = VB6.TwipsToPixelsY(500)
		DefInstance.Left = VB6.TwipsToPixelsX(200)
		Timer1.Enabled = False
		mOpenFlg = False
		For I = 0 To 7
			In0(I).Enabled = False
		Next I
		Call mUSB_Open()

		Call mGetStatus()
		' Bit 0 of the first status byte gives mExtIoF, which is set before mAllInit runs.
		mExtIoF = mStatus_data(0) And 1
		Call mAllInit()
		Timer1.Enabled = True
    End Sub

    Private Sub FrmUsbIoMini_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		Timer1.Enabled = False
		Call mUSB_Close()
    End Sub

    Private Sub FrmUsbIoMini_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        Timer1.Enabled = False
        Call mUSB_Close()
    End Sub

	Private Sub IntoOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IntoOut.Click
		Call mPortOut(0, mPortIinp(0))
	End Sub

	Private Sub Out0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Out0.Click
        ' Out0 holds eight buttons; Index is the clicked button's position and is passed as the
        ' bit number.
        Dim Index As Short = Out0.GetIndex(eventSender)
		' &HC0C0FF is the off colour, so a button showing off is switched on and any other colour
		' is switched off.
		If System.Drawing.ColorTranslator.ToOle(Out0(Index).BackColor) = &HC0C0FF Then
			' OLE colours are BGR, so &HFF is pure red for "on".
			Out0(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			Call mBitOn(0, Index)
		Else
			Out0(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
			Call mBitOff(0, Index)
		End If
	End Sub

	Private Sub Out1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Out1.Click
        Dim Index As Short = Out1.GetIndex(eventSender)
		If System.Drawing.ColorTranslator.ToOle(Out1(Index).BackColor) = &HC0C0FF Then
			Out1(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			Call mBitOn(1, Index)
		Else
			Out1(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
			Call mBitOff(1, Index)
		End If

	End Sub

	Private Sub OutClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OutClear.Click
		Dim I As Short
		For I = 0 To 1
			Call mPortOut(I, 0)
		Next I
	End Sub

	Private Sub OutTst_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OutTst.Click
		Dim I As Short
		Dim J As Short
		For I = 0 To 1
			For J = 0 To 7
				' The value 2 ^ J has a single bit set, so J = 3 sends 8, lighting one output at a
				' time for 200 each.
				Call mPortOut(I, 2 ^ J)
				Call mWaitH(200)
			Next J
			Call mPortOut(I, 0)
		Next I
		Call mPortOut(0, 0)
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim I As Short
		Call mGetIOport()
		For I = 0 To 7
			If (mBlock_IO_data(0) And 2 ^ I) Then
				' &HFFFF00 is cyan for a set input bit and &HFFFFC0 is pale cyan for a clear one.
				In0(I).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF00)
			Else
				In0(I).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
			End If
		Next I
		For I = 0 To 7
			If (mBlock_IO_data(1) And 2 ^ I) Then
				Out0(I).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			Else
				Out0(I).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
			End If
		Next I
		' Only the low four bits of the third byte are shown, matching the Out1 buttons for port
		' 1.
		For I = 0 To 3
			If (mBlock_IO_data(2) And 2 ^ I) Then
				Out1(I).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			Else
				Out1(I).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
			End If
		Next I
    End Sub
End Class
