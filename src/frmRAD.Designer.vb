<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRAD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRAD))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dateEnd = New System.Windows.Forms.DateTimePicker()
        Me.dateConfirmation = New System.Windows.Forms.DateTimePicker()
        Me.dateStarted = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCustomerResponse = New System.Windows.Forms.TextBox()
        Me.txtStaff = New System.Windows.Forms.TextBox()
        Me.txtSpecificationID = New System.Windows.Forms.TextBox()
        Me.btnLOV_RAD = New System.Windows.Forms.Button()
        Me.btnLOV_Staff = New System.Windows.Forms.Button()
        Me.btnLOV_Business = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnClearForm = New System.Windows.Forms.Button()
        Me.txtUserRecorder = New System.Windows.Forms.TextBox()
        Me.dateRecorded = New System.Windows.Forms.DateTimePicker()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtStaffID = New System.Windows.Forms.TextBox()
        Me.txtBusinessID = New System.Windows.Forms.TextBox()
        Me.txtCaseHold = New System.Windows.Forms.TextBox()
        Me.txtLOC = New System.Windows.Forms.TextBox()
        Me.txtReassignedID = New System.Windows.Forms.TextBox()
        Me.lblUserID = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.lblCustomerID = New System.Windows.Forms.Label()
        Me.prDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.prCommand = New System.Data.OleDb.OleDbCommand()
        Me.prConnection = New System.Data.OleDb.OleDbConnection()
        Me.prDataSet = New System.Data.DataSet()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.prDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.btnUpdate)
        Me.GroupBox1.Controls.Add(Me.btnCreate)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(592, 413)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "[ Reassigned Details ]"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(480, 363)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Cl&ose"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(377, 363)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.Location = New System.Drawing.Point(289, 363)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "&Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.Location = New System.Drawing.Point(201, 363)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 1
        Me.btnUpdate.Text = "&Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnCreate
        '
        Me.btnCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreate.Location = New System.Drawing.Point(113, 363)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(75, 23)
        Me.btnCreate.TabIndex = 0
        Me.btnCreate.Text = "&Create"
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.dateEnd)
        Me.GroupBox2.Controls.Add(Me.dateConfirmation)
        Me.GroupBox2.Controls.Add(Me.dateStarted)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtCustomerResponse)
        Me.GroupBox2.Controls.Add(Me.txtStaff)
        Me.GroupBox2.Controls.Add(Me.txtSpecificationID)
        Me.GroupBox2.Controls.Add(Me.btnLOV_RAD)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Staff)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Business)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.btnClearForm)
        Me.GroupBox2.Controls.Add(Me.txtUserRecorder)
        Me.GroupBox2.Controls.Add(Me.dateRecorded)
        Me.GroupBox2.Controls.Add(Me.txtMessage)
        Me.GroupBox2.Controls.Add(Me.txtStaffID)
        Me.GroupBox2.Controls.Add(Me.txtBusinessID)
        Me.GroupBox2.Controls.Add(Me.txtCaseHold)
        Me.GroupBox2.Controls.Add(Me.txtLOC)
        Me.GroupBox2.Controls.Add(Me.txtReassignedID)
        Me.GroupBox2.Controls.Add(Me.lblUserID)
        Me.GroupBox2.Controls.Add(Me.lblDate)
        Me.GroupBox2.Controls.Add(Me.lblContact)
        Me.GroupBox2.Controls.Add(Me.lblAddress)
        Me.GroupBox2.Controls.Add(Me.lblName)
        Me.GroupBox2.Controls.Add(Me.lblLastName)
        Me.GroupBox2.Controls.Add(Me.lblFirstName)
        Me.GroupBox2.Controls.Add(Me.lblCustomerID)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(556, 328)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(274, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Specification ID"
        '
        'dateEnd
        '
        Me.dateEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateEnd.Location = New System.Drawing.Point(130, 293)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(104, 20)
        Me.dateEnd.TabIndex = 14
        '
        'dateConfirmation
        '
        Me.dateConfirmation.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateConfirmation.Location = New System.Drawing.Point(130, 143)
        Me.dateConfirmation.Name = "dateConfirmation"
        Me.dateConfirmation.Size = New System.Drawing.Size(104, 20)
        Me.dateConfirmation.TabIndex = 8
        '
        'dateStarted
        '
        Me.dateStarted.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateStarted.Location = New System.Drawing.Point(130, 93)
        Me.dateStarted.Name = "dateStarted"
        Me.dateStarted.Size = New System.Drawing.Size(104, 20)
        Me.dateStarted.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 147)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Confirmation Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(72, 297)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "End Date"
        '
        'txtCustomerResponse
        '
        Me.txtCustomerResponse.Location = New System.Drawing.Point(130, 243)
        Me.txtCustomerResponse.Multiline = True
        Me.txtCustomerResponse.Name = "txtCustomerResponse"
        Me.txtCustomerResponse.Size = New System.Drawing.Size(225, 45)
        Me.txtCustomerResponse.TabIndex = 13
        '
        'txtStaff
        '
        Me.txtStaff.BackColor = System.Drawing.Color.White
        Me.txtStaff.Location = New System.Drawing.Point(218, 168)
        Me.txtStaff.Name = "txtStaff"
        Me.txtStaff.ReadOnly = True
        Me.txtStaff.Size = New System.Drawing.Size(137, 20)
        Me.txtStaff.TabIndex = 10
        '
        'txtSpecificationID
        '
        Me.txtSpecificationID.BackColor = System.Drawing.Color.White
        Me.txtSpecificationID.Location = New System.Drawing.Point(218, 118)
        Me.txtSpecificationID.Name = "txtSpecificationID"
        Me.txtSpecificationID.ReadOnly = True
        Me.txtSpecificationID.Size = New System.Drawing.Size(137, 20)
        Me.txtSpecificationID.TabIndex = 6
        Me.txtSpecificationID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnLOV_RAD
        '
        Me.btnLOV_RAD.Location = New System.Drawing.Point(359, 17)
        Me.btnLOV_RAD.Name = "btnLOV_RAD"
        Me.btnLOV_RAD.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_RAD.TabIndex = 1
        Me.btnLOV_RAD.Text = "LOV"
        Me.btnLOV_RAD.UseVisualStyleBackColor = True
        '
        'btnLOV_Staff
        '
        Me.btnLOV_Staff.Location = New System.Drawing.Point(359, 167)
        Me.btnLOV_Staff.Name = "btnLOV_Staff"
        Me.btnLOV_Staff.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Staff.TabIndex = 11
        Me.btnLOV_Staff.Text = "LOV"
        Me.btnLOV_Staff.UseVisualStyleBackColor = True
        '
        'btnLOV_Business
        '
        Me.btnLOV_Business.Location = New System.Drawing.Point(359, 117)
        Me.btnLOV_Business.Name = "btnLOV_Business"
        Me.btnLOV_Business.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Business.TabIndex = 7
        Me.btnLOV_Business.Text = "LOV"
        Me.btnLOV_Business.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Started Date"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 243)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Customer Response"
        '
        'btnClearForm
        '
        Me.btnClearForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearForm.Location = New System.Drawing.Point(461, 237)
        Me.btnClearForm.Name = "btnClearForm"
        Me.btnClearForm.Size = New System.Drawing.Size(75, 23)
        Me.btnClearForm.TabIndex = 15
        Me.btnClearForm.Text = "Clea&r Form"
        Me.btnClearForm.UseVisualStyleBackColor = True
        '
        'txtUserRecorder
        '
        Me.txtUserRecorder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUserRecorder.Location = New System.Drawing.Point(432, 291)
        Me.txtUserRecorder.Name = "txtUserRecorder"
        Me.txtUserRecorder.ReadOnly = True
        Me.txtUserRecorder.Size = New System.Drawing.Size(104, 20)
        Me.txtUserRecorder.TabIndex = 17
        '
        'dateRecorded
        '
        Me.dateRecorded.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dateRecorded.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateRecorded.Location = New System.Drawing.Point(432, 267)
        Me.dateRecorded.Name = "dateRecorded"
        Me.dateRecorded.Size = New System.Drawing.Size(104, 20)
        Me.dateRecorded.TabIndex = 16
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(130, 193)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(225, 45)
        Me.txtMessage.TabIndex = 12
        '
        'txtStaffID
        '
        Me.txtStaffID.Location = New System.Drawing.Point(130, 168)
        Me.txtStaffID.Name = "txtStaffID"
        Me.txtStaffID.Size = New System.Drawing.Size(88, 20)
        Me.txtStaffID.TabIndex = 9
        '
        'txtBusinessID
        '
        Me.txtBusinessID.Location = New System.Drawing.Point(130, 118)
        Me.txtBusinessID.Name = "txtBusinessID"
        Me.txtBusinessID.Size = New System.Drawing.Size(88, 20)
        Me.txtBusinessID.TabIndex = 5
        '
        'txtCaseHold
        '
        Me.txtCaseHold.Location = New System.Drawing.Point(130, 68)
        Me.txtCaseHold.Name = "txtCaseHold"
        Me.txtCaseHold.Size = New System.Drawing.Size(225, 20)
        Me.txtCaseHold.TabIndex = 3
        '
        'txtLOC
        '
        Me.txtLOC.Location = New System.Drawing.Point(130, 43)
        Me.txtLOC.Name = "txtLOC"
        Me.txtLOC.Size = New System.Drawing.Size(225, 20)
        Me.txtLOC.TabIndex = 2
        '
        'txtReassignedID
        '
        Me.txtReassignedID.Location = New System.Drawing.Point(130, 18)
        Me.txtReassignedID.Name = "txtReassignedID"
        Me.txtReassignedID.Size = New System.Drawing.Size(226, 20)
        Me.txtReassignedID.TabIndex = 0
        '
        'lblUserID
        '
        Me.lblUserID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUserID.AutoSize = True
        Me.lblUserID.Location = New System.Drawing.Point(383, 294)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(43, 13)
        Me.lblUserID.TabIndex = 8
        Me.lblUserID.Text = "User ID"
        '
        'lblDate
        '
        Me.lblDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(396, 270)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 7
        Me.lblDate.Text = "Date"
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Location = New System.Drawing.Point(74, 193)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(50, 13)
        Me.lblContact.TabIndex = 6
        Me.lblContact.Text = "Message"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(81, 172)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(43, 13)
        Me.lblAddress.TabIndex = 4
        Me.lblAddress.Text = "Staff ID"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(61, 122)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(63, 13)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "Business ID"
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(68, 72)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(56, 13)
        Me.lblLastName.TabIndex = 2
        Me.lblLastName.Text = "Case Hold"
        '
        'lblFirstName
        '
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Location = New System.Drawing.Point(96, 47)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(28, 13)
        Me.lblFirstName.TabIndex = 1
        Me.lblFirstName.Text = "LOC"
        '
        'lblCustomerID
        '
        Me.lblCustomerID.AutoSize = True
        Me.lblCustomerID.Location = New System.Drawing.Point(47, 22)
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Size = New System.Drawing.Size(77, 13)
        Me.lblCustomerID.TabIndex = 0
        Me.lblCustomerID.Text = "Reassigned ID"
        '
        'prDataAdapter
        '
        Me.prDataAdapter.DeleteCommand = Me.prCommand
        Me.prDataAdapter.InsertCommand = Me.prCommand
        Me.prDataAdapter.SelectCommand = Me.prCommand
        Me.prDataAdapter.UpdateCommand = Me.prCommand
        '
        'prCommand
        '
        Me.prCommand.Connection = Me.prConnection
        '
        'prDataSet
        '
        Me.prDataSet.DataSetName = "NewDataSet"
        '
        'frmRAD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 442)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRAD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Re-Assigned Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.prDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents lblCustomerID As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtStaffID As System.Windows.Forms.TextBox
    Friend WithEvents txtBusinessID As System.Windows.Forms.TextBox
    Friend WithEvents txtCaseHold As System.Windows.Forms.TextBox
    Friend WithEvents txtLOC As System.Windows.Forms.TextBox
    Friend WithEvents txtReassignedID As System.Windows.Forms.TextBox
    Friend WithEvents dateRecorded As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtUserRecorder As System.Windows.Forms.TextBox
    Friend WithEvents prDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents prConnection As System.Data.OleDb.OleDbConnection
    Friend WithEvents prCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents prDataSet As System.Data.DataSet
    Friend WithEvents btnClearForm As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnLOV_Staff As System.Windows.Forms.Button
    Friend WithEvents btnLOV_Business As System.Windows.Forms.Button
    Friend WithEvents btnLOV_RAD As System.Windows.Forms.Button
    Friend WithEvents txtStaff As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecificationID As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerResponse As System.Windows.Forms.TextBox
    Friend WithEvents dateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateConfirmation As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateStarted As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
