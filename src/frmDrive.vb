' Shows the Drive2000 table from donor.accdb one record at a time in bound text boxes, and lets
' the user add, delete and save records. The load handler fills a shared DataTable and binds the
' boxes to it. The navigation and delete buttons work through the form's CurrencyManager for that
' table. Added and deleted rows stay in memory until the update button writes them back through
' the adapter.
Imports System.Data.OleDb

Public Class frmDrive

    Dim conDonorDB As String
    Dim driveDT As New DataTable
    Dim sqlDrive As String
    ''' <summary>
    ''' This is read when the form is constructed, so donor.accdb must be in whatever directory is
    ''' current at that moment.
    ''' </summary>
    Dim currpath As String = Environment.CurrentDirectory
    Dim currMang As CurrencyManager
    Dim daDrive As OleDbDataAdapter
    Dim cbDrive As OleDbCommandBuilder

    Private Sub frmDrive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        conDonorDB = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source = " & currpath & "\donor.accdb"
        sqlDrive = "Select * from Drive2000"

        daDrive = New OleDbDataAdapter(sqlDrive, conDonorDB)
        ' The builder generates the insert, update and delete commands from the select statement,
        ' and Update relies on them; this needs the table to have a primary key.
        cbDrive = New OleDbCommandBuilder(daDrive)
        daDrive.Fill(driveDT)

        txtDDriveNo.DataBindings.Add(New Binding("Text", driveDT, "DDriveNo"))
        txtDDriveName.DataBindings.Add(New Binding("Text", driveDT, "DDriveName"))
        txtDDriveChair.DataBindings.Add(New Binding("Text", driveDT, "DDriveChair"))
        txtDGoal.DataBindings.Add(New Binding("Text", driveDT, "DGoal"))
        txtDYTDTotal.DataBindings.Add(New Binding("Text", driveDT, "DYTDTotal"))
        txtDLastYrTotal.DataBindings.Add(New Binding("Text", driveDT, "DLastYrTotal"))
        ' This is taken after the bindings so it is the manager that moves the text boxes; it
        ' keeps Position inside the table, so Next on the last record does nothing.
        currMang = Me.BindingContext(driveDT)
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        currMang.Position = 0
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        currMang.Position += 1
    End Sub

    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click
        currMang.Position -= 1
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        currMang.Position = currMang.Count - 1
    End Sub

    Private Sub btnEnd_Click(sender As Object, e As EventArgs) Handles btnEnd.Click
        daDrive.Dispose()
        Me.Close()

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim newrow As DataRow
        ' The new row is not part of the table until Rows.Add, so a failed answer leaves the table
        ' unchanged.
        newrow = driveDT.NewRow
        Try
            newrow("DDriveNo") = InputBox("Enter drive number", "New Record")
            newrow("DDriveName") = InputBox("Enter drive name", "New Record")
            newrow("DDriveChair") = InputBox("Enter drive chair", "New Record")
            newrow("DGoal") = InputBox("Enter drive goal", "New Record")
            newrow("DYTDTotal") = InputBox("Enter drive YTD total", "New Record")
            newrow("DLastYrTotal") = InputBox("Enter drive last year total", "New Record")
            driveDT.Rows.Add(newrow)
        Catch ex As ArgumentException
            ' A cancelled or non-numeric answer can't be stored in a number column; no record is added.
            MsgBox(ex.Message, , "New Record")
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        ' The Count check stops RemoveAt from running on an empty table; the removed row waits in
        ' the table until Update deletes it from the file.
        If currMang.Count > 0 Then currMang.RemoveAt(currMang.Position)

    End Sub

    Private Sub btnUpdateDatabase_Click(sender As Object, e As EventArgs) Handles btnUpdateDatabase.Click
        'this block will move back and forth to the record last updated.
        If currMang.Position = currMang.Count - 1 Then
            ' Moving off the record and back commits the text in the boxes to the row. On the last
            ' record the step goes back first, because a forward step would stay where it is.
            currMang.Position -= 1
            currMang.Position += 1
        Else
            currMang.Position += 1
            currMang.Position -= 1
        End If
        Try
            ' Update sends every added, changed and deleted row through the builder's commands.
            daDrive.Update(driveDT)
        Catch ex As Common.DbException
            ' A row the file refuses, such as a drive number it already holds, stays in the dataset to be mended.
            MsgBox(ex.Message, , "Update Database")
        End Try
    End Sub
End Class
