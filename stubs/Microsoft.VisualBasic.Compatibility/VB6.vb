' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not
' to be had here. It holds only the members that the program calls: the designer's control array
' of buttons, the fixed-length string of the read buffer, and the twips-to-pixels conversions.

''' <summary>
''' A control array of buttons: each button is given its index by SetIndex, and a click on any
''' of them raises Click with that button as sender.
''' </summary>
Public Class ButtonArray
    Inherits Component
    Implements ISupportInitialize

    Private ReadOnly mButtons As New Dictionary(Of Short, Button)
    Private ReadOnly mIndexes As New Dictionary(Of Button, Short)

    Public Event Click As EventHandler

    Public Sub New(ByVal Container As IContainer)
        Container.Add(Me)
    End Sub

    Public Sub SetIndex(ByVal o As Button, ByVal Index As Short)
        mButtons(Index) = o
        mIndexes(o) = Index
        AddHandler o.Click, AddressOf Button_Click
    End Sub

    Public Function GetIndex(ByVal o As Button) As Short
        Return mIndexes(o)
    End Function

    Default Public ReadOnly Property Item(ByVal Index As Short) As Button
        Get
            Return mButtons(Index)
        End Get
    End Property

    Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Click(sender, e)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

''' <summary>
''' A string that always keeps the length it was made with: a shorter value is padded with
''' spaces and a longer one is cut.
''' </summary>
Public Class FixedLengthString
    Private ReadOnly mLength As Integer
    Private mValue As String

    Public Sub New(ByVal MaxChars As Integer)
        mLength = MaxChars
        Value = ""
    End Sub

    Public Property Value() As String
        Get
            Return mValue
        End Get
        Set(ByVal Value As String)
            mValue = LSet(Value, mLength)
        End Set
    End Property
End Class

Public Module Twips
    Private Const TwipsPerInch As Double = 1440

    Public Function TwipsToPixelsX(ByVal X As Double) As Double
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return X * g.DpiX / TwipsPerInch
        End Using
    End Function

    Public Function TwipsToPixelsY(ByVal Y As Double) As Double
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return Y * g.DpiY / TwipsPerInch
        End Using
    End Function
End Module
