' Each test shows Form1 as the program does, so Form1_Load runs and the buttons can be clicked.
' Run under Xvfb where there is no screen.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New WindowsApplication1.Form1()

    ''' <summary>
    ''' xUnit creates a new instance of this class for every test, so each test starts with its own
    ''' freshly shown form, which Dispose closes afterwards.
    ''' </summary>
    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Looks the name up in the form's own Controls collection, so only controls placed directly on
    ''' the form are found. TextBoxBase covers both the plain text boxes and the rich text boxes.
    ''' </summary>
    Private Function Box(ByVal name As String) As TextBoxBase
        Return form.Controls(name)
    End Function

    Private Sub Click(ByVal name As String)
        CType(form.Controls(name), Button).PerformClick()
    End Sub

    Private Function Output() As String
        Return Box("RichTextBox2").Text
    End Function

    Private Sub Raise(ByVal box As Control, ByVal handler As String)
        ' OnMouseHover and OnMouseLeave are protected, so reflection calls them to raise the
        ' events without a real mouse.
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub StartPutsEnglishCaptions()
        Assert.Equal("Col2Const", form.Text)
        Assert.Equal("convert to large characters", form.Controls("Button1").Text)
        Assert.Equal("text left side", form.Controls("Label3").Text)
        Assert.Equal("add text left side", form.Controls("Button5").Text)
        Assert.Equal("text right side", form.Controls("Label4").Text)
        Assert.Equal("text right side", form.Controls("Button6").Text)
        Assert.Equal("first index", form.Controls("Label2").Text)
        Assert.Equal("add index right side", form.Controls("Button7").Text)
    End Sub

    <Fact>
    Public Sub ConvertGivesUpperCaseWithUnderscores()
        ' Worked case: "myValueName" gets an underscore before each capital that follows a small
        ' letter, giving MY_VALUE_NAME. The capital run in "HTTPServer" gets none. The trailing
        ' empty lines vanish from the output.
        Box("RichTextBox1").Text = "myValueName" & vbCrLf & "HTTPServer" & vbCrLf & vbCrLf & vbCrLf
        Click("Button1")
        Assert.Equal("MY_VALUE_NAME" & vbCrLf & "HTTPSERVER", Output())
    End Sub

    <Fact>
    Public Sub ConvertPlacesNoUnderscoreAtStartsOrInCapitalRuns()
        ' "AbcDE" gets an underscore before D, which follows c, but none before E, which follows
        ' D. Space, tab and the ideographic space U+3000 start new words, so "Ef" and "Gh" gain no
        ' leading underscore while "cD" still becomes C_D.
        Box("RichTextBox1").Text = "AbcDE" & vbCrLf & "Ab cD" & vbTab & "Ef" & ChrW(&H3000) & "Gh"
        Click("Button1")
        Assert.Equal("ABC_DE" & vbCrLf & "AB C_D" & vbTab & "EF" & ChrW(&H3000) & "GH", Output())
    End Sub

    <Fact>
    Public Sub EmptyInputOrOutputIsLeftAlone()
        ' Button1 with an empty input box leaves the existing output. Buttons 5 to 7 with empty
        ' output add nothing.
        Box("RichTextBox2").Text = "kept"
        Click("Button1")
        Assert.Equal("kept", Output())
        Box("RichTextBox2").Text = ""
        For Each name In {"Button5", "Button6", "Button7"}
            Click(name)
            Assert.Equal("", Output())
        Next
    End Sub

    ''' <summary>
    ''' Button2 turns each tab into CRLF, Button3 turns each CRLF or bare LF into one tab, and
    ''' Button4 turns LF into tab.
    ''' </summary>
    <Theory>
    <InlineData("Button2", "a" & vbTab & "b", "a" & vbCrLf & "b")>
    <InlineData("Button3", "a" & vbCrLf & "b", "a" & vbTab & "b")>
    <InlineData("Button3", "a" & vbLf & "b" & vbCrLf & "c", "a" & vbTab & "b" & vbTab & "c")>
    <InlineData("Button4", "a" & vbLf & "b", "a" & vbTab & "b")>
    Public Sub TabCrLfAndLfAreReplaced(ByVal button As String, ByVal before As String, ByVal after As String)
        Box("RichTextBox2").Text = before
        Click(button)
        Assert.Equal(after, Output())
    End Sub

    <Theory>
    <InlineData("Button5", "TextBox1", "xa" & vbCrLf & "xb")>
    <InlineData("Button6", "TextBox2", "ax" & vbCrLf & "bx")>
    Public Sub AddTextAtTheLeftOrRight(ByVal button As String, ByVal textBox As String, ByVal after As String)
        Box("RichTextBox2").Text = "a" & vbCrLf & "b"
        Box(textBox).Text = "x"
        Click(button)
        Assert.Equal(after, Output())
    End Sub

    <Fact>
    Public Sub AddSerialNumbersAtTheRight()
        Box("RichTextBox2").Text = "a" & vbCrLf & "b" & vbCrLf & "c"
        ' Each line gets the start value plus its zero-based line index, so 5 yields 5, 6, 7.
        Box("TextBox3").Text = "5"
        Click("Button7")
        Assert.Equal("a5" & vbCrLf & "b6" & vbCrLf & "c7", Output())
    End Sub

    <Fact>
    Public Sub SerialStartMustBeNumeric()
        ' isNum answers as a Decimal, with -1 being VB's True, for numeric text and 0 for
        ' non-numeric or empty text.
        Assert.Equal(-1D, form.isNum("5"))
        Assert.Equal(0D, form.isNum("abc"))
        Assert.Equal(0D, form.isNum(""))
    End Sub

    <Fact>
    Public Sub HoverSelectsAllAndLeaveClears()
        ' Hovering selects the whole text, all 3 characters of "abc", and leaving clears the
        ' selection.
        For Each name In {"RichTextBox1", "RichTextBox2"}
            Dim box = Me.Box(name)
            box.Text = "abc"
            Raise(box, "OnMouseHover")
            Assert.Equal(3, box.SelectionLength)
            Raise(box, "OnMouseLeave")
            Assert.Equal(0, box.SelectionLength)
        Next
    End Sub
End Class
