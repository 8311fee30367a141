<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrive
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDDriveNo = New System.Windows.Forms.Label()
        Me.txtDDriveNo = New System.Windows.Forms.TextBox()
        Me.lblDDriveName = New System.Windows.Forms.Label()
        Me.txtDDriveName = New System.Windows.Forms.TextBox()
        Me.lblDDriveChair = New System.Windows.Forms.Label()
        Me.txtDDriveChair = New System.Windows.Forms.TextBox()
        Me.lblDGoal = New System.Windows.Forms.Label()
        Me.txtDGoal = New System.Windows.Forms.TextBox()
        Me.lblDYTDTotal = New System.Windows.Forms.Label()
        Me.txtDYTDTotal = New System.Windows.Forms.TextBox()
        Me.lblDLastYrTotal = New System.Windows.Forms.Label()
        Me.txtDLastYrTotal = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnUpdateDatabase = New System.Windows.Forms.Button()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDDriveNo
        '
        Me.lblDDriveNo.AutoSize = True
        Me.lblDDriveNo.Location = New System.Drawing.Point(11, 20)
        Me.lblDDriveNo.Name = "lblDDriveNo"
        Me.lblDDriveNo.Size = New System.Drawing.Size(54, 13)
        Me.lblDDriveNo.TabIndex = 0
        Me.lblDDriveNo.Text = "DDriveNo"
        '
        'txtDDriveNo
        '
        Me.txtDDriveNo.Location = New System.Drawing.Point(99, 17)
        Me.txtDDriveNo.Name = "txtDDriveNo"
        Me.txtDDriveNo.Size = New System.Drawing.Size(82, 20)
        Me.txtDDriveNo.TabIndex = 1
        '
        'lblDDriveName
        '
        Me.lblDDriveName.AutoSize = True
        Me.lblDDriveName.Location = New System.Drawing.Point(12, 51)
        Me.lblDDriveName.Name = "lblDDriveName"
        Me.lblDDriveName.Size = New System.Drawing.Size(68, 13)
        Me.lblDDriveName.TabIndex = 2
        Me.lblDDriveName.Text = "DDriveName"
        '
        'txtDDriveName
        '
        Me.txtDDriveName.Location = New System.Drawing.Point(99, 48)
        Me.txtDDriveName.Name = "txtDDriveName"
        Me.txtDDriveName.Size = New System.Drawing.Size(130, 20)
        Me.txtDDriveName.TabIndex = 3
        '
        'lblDDriveChair
        '
        Me.lblDDriveChair.AutoSize = True
        Me.lblDDriveChair.Location = New System.Drawing.Point(11, 83)
        Me.lblDDriveChair.Name = "lblDDriveChair"
        Me.lblDDriveChair.Size = New System.Drawing.Size(64, 13)
        Me.lblDDriveChair.TabIndex = 4
        Me.lblDDriveChair.Text = "DDriveChair"
        '
        'txtDDriveChair
        '
        Me.txtDDriveChair.Location = New System.Drawing.Point(98, 80)
        Me.txtDDriveChair.Name = "txtDDriveChair"
        Me.txtDDriveChair.Size = New System.Drawing.Size(127, 20)
        Me.txtDDriveChair.TabIndex = 5
        '
        'lblDGoal
        '
        Me.lblDGoal.AutoSize = True
        Me.lblDGoal.Location = New System.Drawing.Point(12, 113)
        Me.lblDGoal.Name = "lblDGoal"
        Me.lblDGoal.Size = New System.Drawing.Size(37, 13)
        Me.lblDGoal.TabIndex = 6
        Me.lblDGoal.Text = "DGoal"
        '
        'txtDGoal
        '
        Me.txtDGoal.Location = New System.Drawing.Point(99, 113)
        Me.txtDGoal.Name = "txtDGoal"
        Me.txtDGoal.Size = New System.Drawing.Size(125, 20)
        Me.txtDGoal.TabIndex = 7
        '
        'lblDYTDTotal
        '
        Me.lblDYTDTotal.AutoSize = True
        Me.lblDYTDTotal.Location = New System.Drawing.Point(12, 146)
        Me.lblDYTDTotal.Name = "lblDYTDTotal"
        Me.lblDYTDTotal.Size = New System.Drawing.Size(61, 13)
        Me.lblDYTDTotal.TabIndex = 8
        Me.lblDYTDTotal.Text = "DYTDTotal"
        '
        'txtDYTDTotal
        '
        Me.txtDYTDTotal.Location = New System.Drawing.Point(100, 143)
        Me.txtDYTDTotal.Name = "txtDYTDTotal"
        Me.txtDYTDTotal.Size = New System.Drawing.Size(123, 20)
        Me.txtDYTDTotal.TabIndex = 9
        '
        'lblDLastYrTotal
        '
        Me.lblDLastYrTotal.AutoSize = True
        Me.lblDLastYrTotal.Location = New System.Drawing.Point(14, 177)
        Me.lblDLastYrTotal.Name = "lblDLastYrTotal"
        Me.lblDLastYrTotal.Size = New System.Drawing.Size(69, 13)
        Me.lblDLastYrTotal.TabIndex = 10
        Me.lblDLastYrTotal.Text = "DLastYrTotal"
        '
        'txtDLastYrTotal
        '
        Me.txtDLastYrTotal.Location = New System.Drawing.Point(103, 172)
        Me.txtDLastYrTotal.Name = "txtDLastYrTotal"
        Me.txtDLastYrTotal.Size = New System.Drawing.Size(120, 20)
        Me.txtDLastYrTotal.TabIndex = 11
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(18, 212)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(85, 37)
        Me.btnAdd.TabIndex = 12
        Me.btnAdd.Text = "Add To Dataset"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(18, 271)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(85, 39)
        Me.btnDelete.TabIndex = 13
        Me.btnDelete.Text = "Delete From Dataset"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnUpdateDatabase
        '
        Me.btnUpdateDatabase.Location = New System.Drawing.Point(119, 244)
        Me.btnUpdateDatabase.Name = "btnUpdateDatabase"
        Me.btnUpdateDatabase.Size = New System.Drawing.Size(77, 43)
        Me.btnUpdateDatabase.TabIndex = 14
        Me.btnUpdateDatabase.Text = "Update Database"
        Me.btnUpdateDatabase.UseVisualStyleBackColor = True
        '
        'btnEnd
        '
        Me.btnEnd.Location = New System.Drawing.Point(202, 244)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(76, 42)
        Me.btnEnd.TabIndex = 15
        Me.btnEnd.Text = "End"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(22, 347)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(43, 23)
        Me.btnFirst.TabIndex = 16
        Me.btnFirst.Text = "First"
        Me.btnFirst.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(71, 347)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(48, 23)
        Me.btnNext.TabIndex = 17
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(130, 347)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(65, 22)
        Me.btnPrev.TabIndex = 18
        Me.btnPrev.Text = "Previous"
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(209, 347)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(55, 22)
        Me.btnLast.TabIndex = 19
        Me.btnLast.Text = "Last"
        Me.btnLast.UseVisualStyleBackColor = True
        '
        'frmDrive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 392)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnFirst)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.btnUpdateDatabase)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtDLastYrTotal)
        Me.Controls.Add(Me.lblDLastYrTotal)
        Me.Controls.Add(Me.txtDYTDTotal)
        Me.Controls.Add(Me.lblDYTDTotal)
        Me.Controls.Add(Me.txtDGoal)
        Me.Controls.Add(Me.lblDGoal)
        Me.Controls.Add(Me.txtDDriveChair)
        Me.Controls.Add(Me.lblDDriveChair)
        Me.Controls.Add(Me.txtDDriveName)
        Me.Controls.Add(Me.lblDDriveName)
        Me.Controls.Add(Me.txtDDriveNo)
        Me.Controls.Add(Me.lblDDriveNo)
        Me.Name = "frmDrive"
        Me.Text = "Drive Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDDriveNo As System.Windows.Forms.Label
    Friend WithEvents txtDDriveNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDDriveName As System.Windows.Forms.Label
    Friend WithEvents txtDDriveName As System.Windows.Forms.TextBox
    Friend WithEvents lblDDriveChair As System.Windows.Forms.Label
    Friend WithEvents txtDDriveChair As System.Windows.Forms.TextBox
    Friend WithEvents lblDGoal As System.Windows.Forms.Label
    Friend WithEvents txtDGoal As System.Windows.Forms.TextBox
    Friend WithEvents lblDYTDTotal As System.Windows.Forms.Label
    Friend WithEvents txtDYTDTotal As System.Windows.Forms.TextBox
    Friend WithEvents lblDLastYrTotal As System.Windows.Forms.Label
    Friend WithEvents txtDLastYrTotal As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnUpdateDatabase As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button

End Class
