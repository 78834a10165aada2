Imports System.Globalization
Imports System.Reflection
Imports System.Threading

'One test a job: each of Form1's nine buttons, and the program's start.
Public Class Form1Tests

    'Runs act with a Timer that ticks inside its message loops, a modal box's too, and closes each open form that fits;
    'returns the forms it closed, in order.
    Private Shared Function ClosedWhile(ByVal act As Action, ByVal fits As Func(Of Form, Boolean)) As List(Of Form)
        Dim closed As New List(Of Form)
        Using timer As New Windows.Forms.Timer With {.Interval = 20}
            AddHandler timer.Tick, Sub()
                                       For Each form As Form In Application.OpenForms.Cast(Of Form).Where(fits).ToList()
                                           closed.Add(form)
                                           form.Close()
                                       Next
                                   End Sub
            timer.Start()
            act()
        End Using
        Return closed
    End Function

    'Shows a new Form1, clicks the button that bears this text, and returns the texts of the message boxes it shows, in order
    '(under Mono a box is a MessageBoxForm with its text in msgbox_text).
    Private Shared Function Click(ByVal text As String) As List(Of String)
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Using form As New Form1
            form.Show()
            Dim boxes = ClosedWhile(Sub() form.Controls.OfType(Of Button).Single(Function(b) b.Text = text).PerformClick(),
                                    Function(f) f.GetType().Name = "MessageBoxForm")
            Return boxes.Select(Function(box) CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))).ToList()
        End Using
    End Function

    <Fact>
    Public Sub IntegerRoundsHalfToEven()
        Assert.Equal({"42"}, Click("Integer"))
    End Sub

    <Fact>
    Public Sub SingleAdds()
        Assert.Equal({"6.6"}, Click("Single"))
    End Sub

    <Fact>
    Public Sub PiInFourTypes()
        Assert.Equal({"the PI (int) :3", "the PI (single) :3.142857", "the PI (double) :3.14285714285714", "the PI (decimal) :3.14285714285714"}, Click("PI"))
    End Sub

    <Fact>
    Public Sub LongAndIntMaxValues()
        Assert.Equal({"max value for long is:9223372036854775807", "max value for int is:2147483647"}, Click("Long"))
    End Sub

    <Fact>
    Public Sub DoubleShows()
        Assert.Equal({"8.3"}, Click("Double"))
    End Sub

    <Fact>
    Public Sub MaxValues()
        Assert.Equal({"bye 255", "int16 32767", "int32 2147483647", "int64 9223372036854775807", "integer 2147483647",
                      "long 9223372036854775807", "single 3.402823E+38", "double 1.79769313486232E+308",
                      "decimal 79228162514264337593543950335"}, Click("Max values"))
    End Sub

    <Fact>
    Public Sub StringJoins()
        Assert.Equal({"hello my friend"}, Click("String"))
    End Sub

    <Fact>
    Public Sub DateConverts()
        Dim texts = Click("Date")
        Assert.InRange(Date.Parse(texts(0), New CultureInfo("en-US")), Now.AddMinutes(-1), Now)
        Assert.Equal({Today.ToString("M/d/yyyy"), "8:10:22 AM", "3/1/2009"}, texts.Skip(1))
    End Sub

    <Fact>
    Public Sub BooleanCompares()
        Assert.Equal({"b1 is:True", "b2 is:False", "88 > 10 is: True", "asmith comes after john is:False"}, Click("Boolean"))
    End Sub

    'The program's own entry point, as the built exe runs it: Form1 is the main window, and closing it ends the run.
    <Fact>
    Public Sub StartRunsForm1UntilItCloses()
        Dim closed As List(Of Form) = Nothing
        Dim run As New Thread(Sub() closed = ClosedWhile(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}),
                                                         Function(f) True))
        run.Start()
        Assert.True(run.Join(30000), "the run did not end when Form1 closed")
        Assert.Equal(GetType(Form1), closed(0).GetType())
    End Sub

End Class
