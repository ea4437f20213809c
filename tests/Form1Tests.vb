Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Drives Form1 through its controls, as a user does. MsgBox is modal: Click closes any window it
''' opens and returns its message.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Entries pair by index with Opening, and the first seven with Powers; the last is the
    ''' position list, so attribute loops take only seven.
    ''' </summary>
    Private Shared ReadOnly Fields As String() = {"tbSpd", "tbAgl", "tbCtr", "tbPss", "tbHea", "tbSht", "tbThk", "cbPositions"}
    Private Shared ReadOnly Opening As String() = {"Sp", "Ag", "Cn", "Ps", "He", "Sh", "Th", "Select Position"}
    ''' <summary>
    ''' Label1 through Label8 hold the rating lines in order, and unused slots stay blank.
    ''' </summary>
    Private Shared ReadOnly Results As String() = Enumerable.Range(1, 8).Select(Function(i) "Label" & i).ToArray()
    ' Powers of two, so each sum shows which three fields it added.
    Private Shared ReadOnly Powers As String() = {"1", "2", "4", "8", "16", "32", "64"}
    Private Const Unfilled As String = "You haven't filled out all the player stats..."

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with a fresh form and
    ''' disposes it afterwards.
    ''' </summary>
    Private ReadOnly window As New WindowsApplication1.Form1()

    Public Sub New()
        ' Showing the form gives each control a window handle, which the WM_CHAR test needs; a
        ' shown, enabled button is also what PerformClick requires before it clicks.
        window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        window.Dispose()
    End Sub

    Private Function Find(ByVal name As String) As Control
        ' Searches child containers too and takes the first match; a missing name throws on the
        ' empty array.
        Return window.Controls.Find(name, True)(0)
    End Function

    Private Shared Function Texts(ByVal shown As Form, ByVal names As String()) As String()
        Return names.Select(Function(name) shown.Controls.Find(name, True)(0).Text).ToArray()
    End Function

    ''' <summary>Picks the position from the list and types Powers into the seven attributes.</summary>
    Private Sub Fill(ByVal position As String)
        DirectCast(Find("cbPositions"), ComboBox).SelectedItem = position
        For i = 0 To 6
            Find(Fields(i)).Text = Powers(i)
        Next
    End Sub

    ''' <summary>
    ''' Runs action. The first form other than window that opens meanwhile is handed to look, then
    ''' closed, so a modal one does not hang the test.
    ''' </summary>
    Private Sub CloseWhatOpens(ByVal action As Action, ByVal look As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread, and a modal dialog runs its own message
        ' loop, so Tick still fires while the action is blocked inside that dialog.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                Dim opened = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f IsNot window)
                If opened Is Nothing Then Return
                ' Stopping first keeps a later tick from handing the same form to look a second
                ' time while it is being closed.
                closer.Stop()
                look(opened)
                opened.Close()
            End Sub
        closer.Start()
        action()
        ' If nothing opened, the timer is simply discarded once the action returns.
        closer.Dispose()
    End Sub

    ''' <summary>Clicks a button; returns what a message box said, or "" when none opened.</summary>
    Private Function Click(ByVal button As String) As String
        ' Stays "" when no form opens during the click.
        Dim said = ""
        ' Mono's message box keeps its text in the field msgbox_text.
        CloseWhatOpens(Sub() DirectCast(Find(button), Button).PerformClick(),
                       Sub(box) said = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
        Return said
    End Function

    <Fact>
    Public Sub ProgramOpensFormWithBlankResultsAndPlaceholders()
        Dim title = "", labels As String() = Nothing, boxes As String() = Nothing
        ' Any form that the entry point opens is not window, so the timer hands it to look and
        ' closes it, which lets Invoke return.
        CloseWhatOpens(Sub() GetType(WindowsApplication1.Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}),
                       Sub(shown)
                           title = shown.Text
                           labels = Texts(shown, Results)
                           boxes = Texts(shown, Fields)
                       End Sub)

        Assert.Equal("Positional Rater", title)
        Assert.All(labels, Sub(text) Assert.Equal("", text))
        Assert.Equal(Opening, boxes)
    End Sub

    <Fact>
    Public Sub EachFieldTakesTwoDigitsAndBackspaceOnly()
        Dim wndProc = GetType(TextBox).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Take(7) leaves out the position list.
        For Each name In Fields.Take(7)
            Dim field = DirectCast(Find(name), TextBox)
            field.SelectAll()
            ' With the text selected, a is rejected, 7 replaces the selection, - is rejected,
            ' backspace removes the 7, and 5 and 8 are kept. The . is rejected, and 9 would be a
            ' third digit, so the expected text is 58.
            For Each key In "a7-" & ChrW(8) & "58.9"
                ' A typed key reaches the field as WM_CHAR.
                wndProc.Invoke(field, {Message.Create(field.Handle, &H102, New IntPtr(AscW(key)), IntPtr.Zero)})
            Next
            Assert.Equal("58", field.Text)
        Next
    End Sub

    <Theory>
    <InlineData("Defender", "FB: 7", "CB: 56", "SW: 74", "", "", "", "", "")>
    <InlineData("D/M", "FB: 7", "CB: 56", "SW: 74", "", "L/RM: 7", "MG: 76", "AM: 50", "MD: 41")>
    <InlineData("Midfielder", "L/RM: 7", "MG: 76", "AM: 50", "MD: 41", "", "", "", "")>
    <InlineData("M/A", "L/RM: 7", "MG: 76", "AM: 50", "MD: 41", "ST: 97", "CF: 50", "TM: 76", "WG: 11")>
    <InlineData("Attacker", "ST: 97", "CF: 50", "TM: 76", "WG: 11", "", "", "", "")>
    Public Sub StartShowsThePositionsRatings(ByVal position As String, ByVal ParamArray expected As String())
        ' Each rating is a sum of three Powers entries, so the sum names its fields. FB: 7 is
        ' 1+2+4 from tbSpd, tbAgl and tbCtr, and SW: 74 is 64+8+2 from tbThk, tbPss and tbAgl.
        Fill(position)
        ' An empty return means Start opened no message box.
        Assert.Equal("", Click("butStart"))
        Assert.Equal(expected, Texts(window, Results))
    End Sub

    <Theory>
    <InlineData("Select Position", "64", "Select a position")>
    <InlineData("Attacker", "Th", Unfilled)>
    <InlineData("Attacker", "", Unfilled)>
    <InlineData("Attacker", "6x", Unfilled)>
    Public Sub StartRefusesWithoutPositionOrNumbers(ByVal position As String, ByVal thk As String, ByVal message As String)
        ' A first rating puts text in the labels, so the check below can show that a refused Start
        ' leaves them as they were.
        Fill("M/A")
        Click("butStart")
        Dim rated = Texts(window, Results)
        Find("cbPositions").Text = position
        ' In the first case 64 is a valid value, so only the missing position can cause the
        ' refusal.
        Find("tbThk").Text = thk
        Assert.Equal(message, Click("butStart"))
        Assert.Equal(rated, Texts(window, Results))
    End Sub

    <Fact>
    Public Sub SecondRatingClearsTheFirstOnesLabels()
        Fill("M/A")
        Click("butStart")
        Fill("Attacker")
        Click("butStart")
        ' M/A filled all eight labels, and the Attacker run must blank the last four.
        Assert.Equal({"ST: 97", "CF: 50", "TM: 76", "WG: 11", "", "", "", ""}, Texts(window, Results))
    End Sub

    <Fact>
    Public Sub ResetReturnsTheFormToItsOpeningState()
        Fill("M/A")
        Click("butStart")
        Click("butReset")
        Assert.All(Texts(window, Results), Sub(text) Assert.Equal("", text))
        Assert.Equal(Opening, Texts(window, Fields))
        ' Reset put the list back on its placeholder, so Start again asks for a position.
        Assert.Equal("Select a position", Click("butStart"))
    End Sub
End Class
