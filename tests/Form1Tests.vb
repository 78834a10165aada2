Imports System.Globalization
Imports System.Reflection
Imports System.Threading

'One test a job: each of Form1's nine buttons, and the program's start.
Public Class Form1Tests

    'Shows a new Form1, clicks the button that bears this text, and returns the texts of the message boxes it shows, in order.
    'A Timer ticks inside each modal box's loop; under Mono a box is an open MessageBoxForm with its text in msgbox_text.
    Private Shared Function Click(ByVal text As String) As List(Of String)
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Dim texts As New List(Of String)
        Using form As New Form1, timer As New Windows.Forms.Timer With {.Interval = 20}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                           texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                           box.Close()
                                       Next
                                   End Sub
            form.Show()
            timer.Start()
            form.Controls.OfType(Of Button).Single(Function(b) b.Text = text).PerformClick()
        End Using
        Return texts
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
        Dim main As Type = Nothing
        Dim run As New Thread(Sub()
                                  Using timer As New Windows.Forms.Timer With {.Interval = 100}
                                      AddHandler timer.Tick, Sub()
                                                                 Dim form = Application.OpenForms(0)
                                                                 main = form.GetType()
                                                                 form.Close()
                                                             End Sub
                                      timer.Start()
                                      GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                                  End Using
                              End Sub)
        run.Start()
        Assert.True(run.Join(30000), "the run did not end when Form1 closed")
        Assert.Equal(GetType(Form1), main)
    End Sub

End Class
