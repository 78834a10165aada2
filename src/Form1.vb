''' <summary>
''' Each button handler builds values of one Visual Basic primitive type and shows them in message
''' boxes, relying on implicit conversions between literals and declared types. No handler reads or
''' writes another's state, so they can run in any order.
''' </summary>
Public Class Form1

    Private V1 As Byte
    Private V2 As Integer
    Private V3 As Single
    Private V4 As Double
    Private V5 As Long
    Private V6 As String
    Private V7 As Date
    Private V8 As Boolean

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim a As Integer = 10
        Dim b As Integer = 30.0
        ' The sum is the Double 42.5, then narrowed to Integer with round-half-to-even, so c is
        ' 42.
        Dim c As Integer = a + b + 2.5
        MsgBox(c)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim s As Single = 2.0
        ' Both operands and the sum are Single, so the result carries only about seven significant
        ' digits.
        Dim s2 As Single = 4.6
        MsgBox(s + s2)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The / operator always yields a Double, here about 3.142857, which rounds to 3 when
        ' stored as an Integer.
        Dim a As Integer = 22 / 7
        MsgBox("the PI (int) :" & a)

        Dim s As Single = 22 / 7
        MsgBox("the PI (single) :" & s)

        Dim d As Double = 22 / 7
        MsgBox("the PI (double) :" & d)

        ' The Decimal is converted from the Double quotient rather than computed by Decimal
        ' division.
        Dim abb As Decimal = 22 / 7
        MsgBox("the PI (decimal) :" & abb)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim i As Long = Long.MaxValue
        MsgBox("max value for long is:" & i)

        Dim a As Integer = Integer.MaxValue
        MsgBox("max value for int is:" & a)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim a As Double = 8.3
        MsgBox(a)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        MsgBox("bye " & Byte.MaxValue)
        MsgBox("int16 " & Int16.MaxValue)
        MsgBox("int32 " & Int32.MaxValue)
        MsgBox("int64 " & Int64.MaxValue)
        MsgBox("integer " & Integer.MaxValue)
        MsgBox("long " & Long.MaxValue)
        MsgBox("single " & Single.MaxValue)
        MsgBox("double " & Double.MaxValue)
        MsgBox("decimal " & Decimal.MaxValue)


    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim a As String = "hello"
        a &= " my friend"
        MsgBox(a)


    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim a As Date = Now
        ' Now.Date drops the time part, leaving midnight of the current day.
        Dim a2 As Date = Now.Date
        ' These strings are parsed as dates with the current culture; a time-only string gets the
        ' default date part.
        Dim a3 As Date = "8:10:22 AM"
        Dim a4 As Date = "2009-03-01"

        MsgBox(a)
        MsgBox(a2)
        MsgBox(a3)
        MsgBox(a4)

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim a As Boolean = True
        Dim a2 As Boolean = False
        Dim a3 As Boolean = 88 > 10
        ' String comparison stops at the first differing character, and "a" sorts before "j", so
        ' a4 is False.
        Dim a4 As Boolean = "asmith" > "john"
        MsgBox("b1 is:" & a)
        MsgBox("b2 is:" & a2)
        MsgBox("88 > 10 is: " & a3)
        MsgBox("asmith comes after john is:" & a4)

    End Sub

End Class
