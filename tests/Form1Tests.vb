Imports System.Reflection
Imports Swift_List_Maker

''' <summary>
''' Drives the real Form1 through its controls as a user would, and reads the generated HTML from
''' the open Form2.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each Fact gets its own Form1, because xUnit builds a new instance of the test class for
    ''' every test. The constructor shows it and Dispose closes it.
    ''' </summary>
    Private ReadOnly form As New Form1()

    Public Sub New()
        ' PerformClick does nothing on a button that cannot be selected, so the form must be
        ' visible before any test clicks.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is copied first because closing a form removes it from OpenForms, and that
        ' would break a loop over the live collection. The loop also closes any Form2 or Form3 a
        ' test opened.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Close()
        Next
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Looks only among the form's top-level controls. A wrong name gives Nothing, and a wrong
        ' type throws.
        Return DirectCast(form.Controls(name), T)
    End Function

    Private Sub Choose(name As String, item As String)
        ' Declared As Object so that the SelectedItem assignment below is late-bound and works for
        ' both ListBox and ComboBox.
        Dim box As Object = form.Controls(name)
        ' Setting SelectedItem raises the control's selection-changed event, which stands in for a
        ' user's choice.
        box.SelectedItem = item
    End Sub

    Private Function Generate() As String
        ' Button1 is expected to open Form2 holding the HTML. If no Form2 is open, the next line
        ' throws.
        Find(Of Button)("Button1").PerformClick()
        Return Application.OpenForms("Form2").Controls("TextBox1").Text
    End Function

    ''' <summary>Runs the action, and reads and closes the message box that it shows.</summary>
    Private Function MessageOf(action As Action) As String
        Dim text As String = Nothing
        ' The message box is modal, so action does not return until the box closes. The modal loop
        ' dispatches these 50 ms ticks in the meantime.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    ' A form counts as the message box when it declares a non-public instance
                    ' field named msgbox_text, and that field's value is taken as the message.
                    Dim field = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If field IsNot Nothing Then
                        ' Stopped before closing, so no later tick inspects the open forms again.
                        timer.Stop()
                        text = field.GetValue(open)
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        action()
        timer.Dispose()
        ' Still Nothing if action showed no such form.
        Return text
    End Function

    <Fact>
    Public Sub StartShowsCustomListWithEmptyEditableBoxes()
        Assert.Equal("Swift List Maker", form.Text)
        ' The test expects the form to start on CUSTOM LIST, with both wrapper boxes empty and
        ' editable.
        Assert.Equal("CUSTOM LIST", Find(Of ListBox)("ListBox1").Text)
        For Each name In {"TextBox2", "TextBox3"}
            Assert.Equal("", Find(Of TextBox)(name).Text)
            Assert.False(Find(Of TextBox)(name).ReadOnly)
        Next
    End Sub

    <Fact>
    Public Sub EveryTopicReplacesThePlainTextList()
        Dim list = Find(Of TextBox)("TextBox1")
        For Each topic As String In Find(Of ComboBox)("ComboBox1").Items
            ' Refilled before each topic, so every single topic must overwrite what was typed.
            list.Text = "typed"
            Choose("ComboBox1", topic)
            Assert.NotEqual("typed", list.Text)
        Next
        Choose("ComboBox1", "Months")
        Dim months = Split(list.Text, vbNewLine)
        Assert.Equal(12, months.Length)
        Assert.Equal("January", months(0))
        Assert.Equal("December", months(11))
        Choose("ComboBox1", "Celsius")
        Dim celsius = Split(list.Text, vbNewLine)
        ' The list runs from 100 down to -50 in steps of one degree: 100 - (-50) + 1 = 151 lines.
        Assert.Equal(151, celsius.Length)
        Assert.Equal("100&deg;C", celsius(0))
        Assert.Equal("-50&deg;C", celsius(150))
        Choose("ComboBox1", "Countries")
        Dim countries = Split(list.Text, vbNewLine)
        Assert.Contains("Korea, North", countries)
        Assert.Empty(countries.Intersect({"North Korea", "South Korea", "East Timor"}))
    End Sub

    <Fact>
    Public Sub TypeOfListSetsPrecedingAndFollowingText()
        Dim before = Find(Of TextBox)("TextBox2"), after = Find(Of TextBox)("TextBox3")
        For Each type As String In Find(Of ListBox)("ListBox1").Items
            Choose("ListBox1", type)
            ' Only CUSTOM LIST leaves the preceding and following boxes editable and empty. Every
            ' other type fills them and locks them.
            Assert.Equal(type <> "CUSTOM LIST", before.ReadOnly)
            Assert.Equal(type <> "CUSTOM LIST", after.ReadOnly)
            Assert.Equal(type = "CUSTOM LIST", before.Text = "")
        Next
        Choose("ListBox1", "Ordered List (Capital Letters)")
        Assert.Equal("<li>", before.Text)
        Assert.StartsWith("</li>", after.Text)
    End Sub

    <Fact>
    Public Sub GenerateListWritesTheHtmlIntoForm2()
        Choose("ComboBox1", "Months")
        Choose("ListBox1", "Ordered List (Capital Letters)")
        Dim html = Split(Generate(), vbNewLine)
        ' One opening tag, plus the 12 months, plus one closing tag, gives 14 lines.
        Assert.Equal(14, html.Length)
        Assert.Equal("<ol type=""A"">", html(0))
        Assert.Equal("<li>January</li>", html(1))
        Assert.Equal("<li>December</li>", html(12))
        Assert.Equal("</ol>", html(13))

        Choose("ListBox1", "CUSTOM LIST")
        Find(Of TextBox)("TextBox1").Text = "a" & vbNewLine & "b"
        Find(Of TextBox)("TextBox2").Text = "<p>"
        Find(Of TextBox)("TextBox3").Text = "</p>"
        ' A custom list has no wrapper tags, and every item, including the last, ends with a line
        ' break.
        Assert.Equal("<p>a</p>" & vbNewLine & "<p>b</p>" & vbNewLine, Generate())
    End Sub

    <Fact>
    Public Sub GenerateListSkipsBlankLinesAndSplitsBareLineFeeds()
        Dim list = Find(Of TextBox)("TextBox1")
        Choose("ListBox1", "Select List (With Values)")
        ' The expected output has no empty option for the runs of blank lines. The opening select
        ' tag keeps a trailing space.
        list.Text = "a" & vbNewLine & vbNewLine & "b" & vbNewLine & vbNewLine & vbNewLine & "c" & vbNewLine
        Assert.Equal("<select name=""""> " & vbNewLine & "<option value=""a"">a</option>" & vbNewLine &
                     "<option value=""b"">b</option>" & vbNewLine & "<option value=""c"">c</option>" & vbNewLine &
                     "</select>", Generate())
        Choose("ListBox1", "Unordered List (Bulleted)")
        ' A bare line feed also separates items.
        list.Text = "b" & vbLf & "a"
        Assert.Equal("<ul>" & vbNewLine & "<li>b</li>" & vbNewLine & "<li>a</li>" & vbNewLine & "</ul>", Generate())
        ' Five line breaks between b and a leave four blank lines, and all of them are dropped.
        list.Text = "b" & Replace(Space(5), " ", vbNewLine) & "a"
        Assert.Equal("<ul>" & vbNewLine & "<li>b</li>" & vbNewLine & "<li>a</li>" & vbNewLine & "</ul>", Generate())
    End Sub

    <Fact>
    Public Sub GenerateListRefusesEmptyListEmptyCustomTextAndCarets()
        Dim list = Find(Of TextBox)("TextBox1"), before = Find(Of TextBox)("TextBox2"), after = Find(Of TextBox)("TextBox3")
        Dim generateButton = Find(Of Button)("Button1")
        ' The checks fire in this order: empty list, empty custom text, then a caret in the
        ' preceding text, the following text and the plain text.
        Assert.Equal("Please create your plain text list before clicking this button!", MessageOf(AddressOf generateButton.PerformClick))
        list.Text = "a"
        Assert.Equal("Your need preceding and/or following text before clicking this button!", MessageOf(AddressOf generateButton.PerformClick))
        before.Text = "^"
        Assert.Equal("Your 'preceding' text cannot contain this character: ^", MessageOf(AddressOf generateButton.PerformClick))
        before.Text = "<p>"
        after.Text = "^"
        Assert.Equal("Your 'following' text cannot contain this character: ^", MessageOf(AddressOf generateButton.PerformClick))
        ' Preceding text alone satisfies the "and/or" check, so clearing this box exposes the
        ' plain-text caret check.
        after.Text = ""
        list.Text = "a^"
        Assert.Equal("Your 'plain text' cannot contain this character: ^", MessageOf(AddressOf generateButton.PerformClick))
        ' None of the refusals opened Form2.
        Assert.Null(Application.OpenForms("Form2"))
    End Sub

    <Fact>
    Public Sub ManipulatePlainTextChangesTheListInPlace()
        Dim list = Find(Of TextBox)("TextBox1")
        list.Text = "b c" & vbNewLine & "A b"
        Choose("ComboBox2", "Alphabetical Order")
        ' Each operation rewrites TextBox1 in place and ends every line with a line break.
        Assert.Equal("A b" & vbNewLine & "b c" & vbNewLine, list.Text)
        Choose("ComboBox2", "Uppercase")
        Assert.Equal("A B" & vbNewLine & "B C" & vbNewLine, list.Text)
        Choose("ComboBox2", "Lowercase")
        Assert.Equal("a b" & vbNewLine & "b c" & vbNewLine, list.Text)
        Choose("ComboBox2", "Capitalize All Words")
        Assert.Equal("A B" & vbNewLine & "B C" & vbNewLine, list.Text)
        list.Text = "b" & vbLf & "a"
        Choose("ComboBox2", "Alphabetical Order")
        ' A bare line feed is accepted here too, and the output comes back with CRLF endings.
        Assert.Equal("a" & vbNewLine & "b" & vbNewLine, list.Text)
    End Sub

    <Fact>
    Public Sub ManipulatePlainTextRefusesEmptyListCaretsAndBlankLines()
        Dim list = Find(Of TextBox)("TextBox1")
        Assert.Equal("Please create your plain text list before choosing from this menu!", MessageOf(Sub() Choose("ComboBox2", "Uppercase")))
        list.Text = "a^"
        Assert.Equal("Your 'plain text' cannot contain this character: ^", MessageOf(Sub() Choose("ComboBox2", "Lowercase")))
        list.Text = "b" & vbNewLine & vbNewLine & "a"
        Assert.Equal("Please remove blank lines from the text list!", MessageOf(Sub() Choose("ComboBox2", "Alphabetical Order")))
        ' A refusal leaves the text unchanged.
        Assert.Equal("b" & vbNewLine & vbNewLine & "a", list.Text)
    End Sub

    <Fact>
    Public Sub MoreFreeSoftwareOpensForm3()
        Find(Of Button)("Button2").PerformClick()
        ' The new window is found by its form name and checked by its title.
        Assert.Equal("More Free Software", Application.OpenForms("Form3").Text)
    End Sub

End Class
