Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

'Each test drives the main window as a user does, through the controls InitializeComponent makes.
Public Class JobTests
    ''' <summary>
    ''' Show makes the window and its controls live, so the clicks in each test act on them the way
    ''' a user's clicks would.
    ''' </summary>
    Private Shared Function NewForm1() As Form1
        Application.EnableVisualStyles()
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    'A main window that has drawn 7 from the range 7 to 7.
    Private Shared Function Form1ThatDrew7() As Form1
        ' Min and max of 7 leave one possible draw, so the shown number and the history afterwards
        ' are known exactly: "7" and "7, ".
        Dim form As Form1 = NewForm1()
        SetRange(form, "7", "7")
        Click(form, "BtnGenerate")
        Return form
    End Function

    ''' <summary>
    ''' Checks both outputs of a draw: the big number label and the history box, which gains each
    ''' drawn number followed by ", ".
    ''' </summary>
    Private Shared Sub AssertShown(ByVal form As Form, ByVal number As String, ByVal history As String)
        Assert.Equal(number, Find(Of Label)(form, "lblNumber").Text)
        Assert.Equal(history, Find(Of TextBox)(form, "TxbPreviousNumbers").Text)
    End Sub

    ''' <summary>
    ''' Searches nested containers too; an unknown name gives an empty array and indexing it throws,
    ''' so a renamed control fails the test.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal form As Form, ByVal name As String)
        Find(Of Button)(form, name).PerformClick()
    End Sub

    'Runs action; the first modal window that opens meanwhile is handed to answer, which should close
    'it. One that stays open is closed at the next tick, so that a broken answer fails and never hangs.
    Private Shared Function WhileModal(ByVal action As Action, ByVal answer As Action(Of Form)) As Form
        ' Stays Nothing when no modal window appears, which callers can assert.
        Dim dialog As Form = Nothing
        Dim timer As New Timer With {.Interval = 50}
        ' Ticks run on the UI thread inside the modal window's own message loop. On the first tick
        ' that finds the dialog, answer gets it; if answer leaves it open, the next tick closes
        ' it.
        AddHandler timer.Tick, Sub()
                                   If dialog IsNot Nothing Then
                                       dialog.Close()
                                       Exit Sub
                                   End If
                                   ' When several open forms are modal, the last one listed is
                                   ' taken.
                                   For Each open As Form In Application.OpenForms
                                       If open.Modal Then dialog = open
                                   Next
                                   If dialog IsNot Nothing Then answer(dialog)
                               End Sub
        timer.Start()
        ' Runs synchronously, so this returns only after any dialog it opened has closed; with no
        ' dialog, no message loop runs and no tick fires.
        action()
        ' Stops ticks from reaching windows opened later.
        timer.Dispose()
        Return dialog
    End Function

    'Mono's MessageBox keeps its text in this field.
    Private Shared Function MessageOf(ByVal action As Action) As String
        ' The closed box object remains readable. On a runtime whose MessageBox lacks this field,
        ' GetField returns Nothing and the call throws.
        Dim box As Form = WhileModal(action, Sub(dialog) dialog.Close())
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ''' <summary>
    ''' Sets the text directly, so no leave-time validation runs before the click handler reads it.
    ''' </summary>
    Private Shared Sub SetRange(ByVal form As Form, ByVal min As String, ByVal max As String)
        Find(Of TextBox)(form, "TxbMin").Text = min
        Find(Of TextBox)(form, "TxbMax").Text = max
    End Sub

    <Fact>
    Public Sub StartOpensTheMainWindowAndExitEndsTheProgram()
        ' Set by the tick handler, because the entry point blocks until the main window closes.
        Dim title As String = Nothing, icon As System.Drawing.Icon = Nothing, exited As Boolean
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' Stopping first makes the handler run only once.
                                   timer.Stop()
                                   Dim main As Form = Application.OpenForms(0)
                                   title = main.Text
                                   icon = main.Icon
                                   Click(main, "BtnExit")
                                   ' Closes the window itself when Exit did not, so the entry
                                   ' point returns and the asserts fail instead of hanging.
                                   exited = Application.OpenForms.Count = 0
                                   If Not exited Then main.Close()
                               End Sub
        timer.Start()
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Assert.Equal("Tallpine Software - True Random Number Generator v1.0.7", title)
        Assert.NotNull(icon)
        Assert.True(exited)
    End Sub

    <Fact>
    Public Sub GenerateStaysWithinTheRangeBothEndsIncludedAndClearEmptiesTheHistory()
        Dim form As Form1 = Form1ThatDrew7()
        AssertShown(form, "7", "7, ")

        SetRange(form, "3", "5")
        Dim seen As New HashSet(Of String), history As String = "7, "
        ' With 100 draws from 3 values, the chance that a given value never appears is (2/3)^100,
        ' about 2.5e-18. A missing value therefore means an end of the range is excluded.
        For i As Integer = 1 To 100
            Click(form, "BtnGenerate")
            Dim shown As String = Find(Of Label)(form, "lblNumber").Text
            seen.Add(shown)
            history &= shown & ", "
        Next
        ' String order is fine for single digits; equality also proves nothing outside 3 to 5
        ' appeared.
        Assert.Equal(New String() {"3", "4", "5"}, seen.OrderBy(Function(n) n))
        Assert.Equal(history, Find(Of TextBox)(form, "TxbPreviousNumbers").Text)

        'Val compares the boxes as numbers, not as text, where "9" would sort after "10".
        SetRange(form, "9", "10")
        ' Nothing means no modal window, so the minimum-above-maximum refusal did not appear.
        Assert.Null(WhileModal(Sub() Click(form, "BtnGenerate"), Sub(dialog) dialog.Close()))
        Assert.Contains(Find(Of Label)(form, "lblNumber").Text, {"9", "10"})

        Click(form, "BtnClear")
        Assert.Equal("", Find(Of TextBox)(form, "TxbPreviousNumbers").Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub GenerateRefusesAnEmptyBoxAndAMinimumAboveTheMaximum()
        Dim form As Form1 = Form1ThatDrew7()
        SetRange(form, "7", "")
        Assert.Equal("You must enter numbers in to the boxes!", MessageOf(Sub() Click(form, "BtnGenerate")))
        SetRange(form, "8", "7")
        Assert.Equal("The Minimum value can not be more than the Maximum value", MessageOf(Sub() Click(form, "BtnGenerate")))

        ' Refused clicks neither draw nor add to the history.
        AssertShown(form, "7", "7, ")
        form.Close()
    End Sub

    <Fact>
    Public Sub AboutOpensAModalAboutFormThatOKCloses()
        Dim form As Form1 = NewForm1()
        Dim about As Form = WhileModal(Sub() Click(form, "BtnAbout"), Sub(dialog) Click(dialog, "BtnOK"))
        Assert.IsType(Of AboutForm)(about)
        ' Clicking OK has set the form's DialogResult, which stays readable after it closes.
        Assert.Equal(DialogResult.OK, about.DialogResult)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheWebsiteLinkOpensTheSitesPage()
        Dim form As Form1 = NewForm1()
        Dim link As LinkLabel = Find(Of LinkLabel)(form, "LinkLabel1")
        ' Finally restores the console even if the invoke throws, so later tests do not write into
        ' this buffer.
        Dim output As New IO.StringWriter, before As IO.TextWriter = Console.Out
        Console.SetOut(output)
        Try
            ' Raises LinkClicked for the first link as a click would. The handler's
            ' InternetExplorer object prints its address once it is made visible.
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance) _
                .Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Finally
            Console.SetOut(before)
        End Try
        ' Trim drops the newline that WriteLine adds.
        Assert.Equal("Internet Explorer stand-in: http://www.tallpine-software.example/", output.ToString().Trim())
        form.Close()
    End Sub
End Class
