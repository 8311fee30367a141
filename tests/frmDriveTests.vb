Imports System.Collections.Generic
Imports System.IO
Imports System.Windows.Forms
Imports Mono.Data.Sqlite
Imports Xunit

' Each test opens frmDrive as the program does, on its own copy of donor.accdb in a fresh working directory.
Public Class frmDriveTests
    Implements IDisposable

    ''' <summary>
    ''' A random name under the temp path gives each test object its own folder for its copy of the
    ''' database.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As frmDrive

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The database file must sit beside the test assembly. The tests write only to this copy,
        ' and the working directory is set to its folder before the form is built.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "donor.accdb"), Path.Combine(folder, "donor.accdb"))
        Environment.CurrentDirectory = folder
        form = New frmDrive()
        form.Show()
        ' DoEvents runs the messages queued by Show before any test reads the boxes.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The working directory is moved out of folder before Directory.Delete removes the folder,
        ' recursively because of True.
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(folder, True)
    End Sub

    Private Function Box(name As String) As TextBox
        ' Controls(name) looks only at the form's direct children, so each box must sit on the
        ' form itself.
        Return DirectCast(form.Controls(name), TextBox)
    End Function

    ' As a user's click does, the button takes the focus, and a box that loses it hands its text to the record.
    Private Sub Press(name As String)
        form.Controls(name).Focus()
        DirectCast(form.Controls(name), Button).PerformClick()
        ' This runs the messages the click queued, so a test sees the form after the handler's
        ' effects.
        Application.DoEvents()
    End Sub

    Private Sub TypeInto(name As String, text As String)
        Box(name).Focus()
        ' The box keeps the focus, so its text reaches the record only when a later Press moves
        ' the focus to a button.
        Box(name).Text = text
    End Sub

    ' The rows of Drive2000 as the file holds them, each as "DDriveNo|DDriveName|DDriveChair".
    Private Function RowsInFile() As List(Of String)
        Dim rows As New List(Of String)
        ' SQLite reads the copy directly, apart from the form's adapter, so the assertions see
        ' only what Update has written.
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(folder, "donor.accdb"))
            connection.Open()
            Using reader = New SqliteCommand("SELECT DDriveNo, DDriveName, DDriveChair FROM Drive2000 ORDER BY DDriveNo", connection).ExecuteReader()
                While reader.Read()
                    rows.Add(reader(0) & "|" & reader(1) & "|" & reader(2))
                End While
            End Using
        End Using
        Return rows
    End Function

    <Fact>
    Public Sub OpensOnTheFirstRecord()
        Assert.Equal({"1", "Spring Appeal", "Ann Baker", "5000", "3200", "4800"},
                     {Box("txtDDriveNo").Text, Box("txtDDriveName").Text, Box("txtDDriveChair").Text,
                      Box("txtDGoal").Text, Box("txtDYTDTotal").Text, Box("txtDLastYrTotal").Text})
    End Sub

    <Fact>
    Public Sub BrowsesAndStopsAtBothEnds()
        Dim seen As New List(Of String)
        ' Trace: Next goes 1 to 2, Last goes to 4, Next stays on 4, Prev goes to 3, First goes to
        ' 1, and Prev stays on 1.
        For Each button In {"btnNext", "btnLast", "btnNext", "btnPrev", "btnFirst", "btnPrev"}
            Press(button)
            seen.Add(Box("txtDDriveNo").Text)
        Next
        Assert.Equal({"2", "4", "4", "3", "1", "1"}, seen)
    End Sub

    ' Presses the button and answers each input box that it opens with the next answer, and a message box with OK.
    Private Sub PressAnswering(name As String, ParamArray answers As String())
        Dim queue As New Queue(Of String)(answers)
        ' A Forms timer raises Tick on the UI thread, so it keeps running inside the modal
        ' dialog's message loop that the click starts.
        Using answerer As New Timer With {.Interval = 100}
            AddHandler answerer.Tick,
                Sub()
                    ' The newest open form is taken as the dialog. While only the form is open,
                    ' the tick waits for the next 100 ms.
                    Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault()
                    If dialog Is Nothing OrElse dialog Is form Then Return
                    For Each answerBox In dialog.Controls.OfType(Of TextBox)()
                        ' Each text box takes one answer in order. If the answers run out, Dequeue
                        ' throws inside the handler.
                        answerBox.Text = queue.Dequeue()
                    Next
                    ' Clicking the accept button closes the dialog, so the handler can go on to
                    ' its next prompt.
                    DirectCast(dialog.AcceptButton, Button).PerformClick()
                End Sub
            answerer.Start()
            Press(name)
        End Using
    End Sub

    <Fact>
    Public Sub AddThenUpdateWritesTheNewRecord()
        PressAnswering("btnAdd", "5", "Gala Night", "Sue Fox", "7000", "100", "0")
        Press("btnUpdateDatabase")
        Assert.Equal("5|Gala Night|Sue Fox", RowsInFile().Last())
    End Sub

    <Fact>
    Public Sub AddWithANonNumericGoalAddsNoRecord()
        ' With "abc" as the fourth answer, no fifth drive appears, and Last still finds drive 4.
        PressAnswering("btnAdd", "5", "Gala Night", "Sue Fox", "abc")
        Press("btnLast")
        Assert.Equal("4", Box("txtDDriveNo").Text)
    End Sub

    <Fact>
    Public Sub AddOfADriveNumberTheFileHoldsIsNotWrittenAndStaysToBeMended()
        PressAnswering("btnAdd", "2", "Gala Night", "Sue Fox", "7000", "100", "0")
        ' No answers are given, so the timer only presses OK on the message box that the failed
        ' write shows.
        PressAnswering("btnUpdateDatabase")
        Assert.Equal(4, RowsInFile().Count)
        ' The rejected row is still in the table as its last record, so changing its number to 5
        ' lets the next Update write it.
        Press("btnLast")
        TypeInto("txtDDriveNo", "5")
        Press("btnUpdateDatabase")
        Assert.Equal("5|Gala Night|Sue Fox", RowsInFile().Last())
    End Sub

    <Fact>
    Public Sub EditThenUpdateChangesTheRecord()
        Press("btnNext")
        TypeInto("txtDDriveChair", "Liz Moore")
        Press("btnUpdateDatabase")
        Assert.Equal({"1|Spring Appeal|Ann Baker", "2|Summer Fair|Liz Moore", "3|Autumn Dinner|Mary Davis", "4|Winter Walk|Joe Evans"},
                     RowsInFile())
    End Sub

    <Fact>
    Public Sub DeleteThenUpdateRemovesTheRecord()
        Press("btnNext")
        Press("btnDelete")
        ' After drive 2 is deleted, the form shows the record that followed it.
        Assert.Equal("3", Box("txtDDriveNo").Text)
        Press("btnUpdateDatabase")
        Assert.Equal({"1|Spring Appeal|Ann Baker", "3|Autumn Dinner|Mary Davis", "4|Winter Walk|Joe Evans"}, RowsInFile())
    End Sub

    <Fact>
    Public Sub DeleteWithNoRecordLeftDoesNothing()
        ' There are four rows, so the fifth press finds no record left.
        For i = 1 To 5
            Press("btnDelete")
        Next
        Press("btnUpdateDatabase")
        Assert.Empty(RowsInFile())
    End Sub

    <Fact>
    Public Sub EndClosesTheForm()
        ' Closing a form that was opened with Show disposes it.
        Press("btnEnd")
        Assert.True(form.IsDisposed)
    End Sub

End Class
