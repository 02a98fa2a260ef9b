<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBusiness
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBusiness))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnRRDetails = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCustomerID = New System.Windows.Forms.TextBox()
        Me.dateExpectedOut = New System.Windows.Forms.DateTimePicker()
        Me.dateAssigned = New System.Windows.Forms.DateTimePicker()
        Me.dateIn = New System.Windows.Forms.DateTimePicker()
        Me.txtprevBusinessID = New System.Windows.Forms.TextBox()
        Me.txtStaff = New System.Windows.Forms.TextBox()
        Me.btnLOV_Specification = New System.Windows.Forms.Button()
        Me.btnLOV_Reassigned = New System.Windows.Forms.Button()
        Me.btnLOV_Staff = New System.Windows.Forms.Button()
        Me.btnLOV_Business = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtReassigedID = New System.Windows.Forms.TextBox()
        Me.btnClearForm = New System.Windows.Forms.Button()
        Me.txtUserRecorder = New System.Windows.Forms.TextBox()
        Me.dateRecorded = New System.Windows.Forms.DateTimePicker()
        Me.txtStaffID = New System.Windows.Forms.TextBox()
        Me.txtBusinessID = New System.Windows.Forms.TextBox()
        Me.txtSpecificationID = New System.Windows.Forms.TextBox()
        Me.lblUserID = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblBusiness = New System.Windows.Forms.Label()
        Me.lblLastName = New System.Windows.Forms.Label()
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
        Me.GroupBox1.Size = New System.Drawing.Size(630, 468)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "[ Business Details ]"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(518, 418)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "Cl&ose"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(415, 418)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.Location = New System.Drawing.Point(327, 418)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "&Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.Location = New System.Drawing.Point(239, 418)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "&Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnCreate
        '
        Me.btnCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreate.Location = New System.Drawing.Point(151, 418)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(75, 23)
        Me.btnCreate.TabIndex = 1
        Me.btnCreate.Text = "&Create"
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnRRDetails)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtCustomerID)
        Me.GroupBox2.Controls.Add(Me.dateExpectedOut)
        Me.GroupBox2.Controls.Add(Me.dateAssigned)
        Me.GroupBox2.Controls.Add(Me.dateIn)
        Me.GroupBox2.Controls.Add(Me.txtprevBusinessID)
        Me.GroupBox2.Controls.Add(Me.txtStaff)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Specification)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Reassigned)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Staff)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Business)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtReassigedID)
        Me.GroupBox2.Controls.Add(Me.btnClearForm)
        Me.GroupBox2.Controls.Add(Me.txtUserRecorder)
        Me.GroupBox2.Controls.Add(Me.dateRecorded)
        Me.GroupBox2.Controls.Add(Me.txtStaffID)
        Me.GroupBox2.Controls.Add(Me.txtBusinessID)
        Me.GroupBox2.Controls.Add(Me.txtSpecificationID)
        Me.GroupBox2.Controls.Add(Me.lblUserID)
        Me.GroupBox2.Controls.Add(Me.lblDate)
        Me.GroupBox2.Controls.Add(Me.lblContact)
        Me.GroupBox2.Controls.Add(Me.lblAddress)
        Me.GroupBox2.Controls.Add(Me.lblBusiness)
        Me.GroupBox2.Controls.Add(Me.lblLastName)
        Me.GroupBox2.Controls.Add(Me.lblCustomerID)
        Me.GroupBox2.Location = New System.Drawing.Point(35, 41)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(558, 354)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'btnRRDetails
        '
        Me.btnRRDetails.Location = New System.Drawing.Point(427, 43)
        Me.btnRRDetails.Name = "btnRRDetails"
        Me.btnRRDetails.Size = New System.Drawing.Size(104, 53)
        Me.btnRRDetails.TabIndex = 48
        Me.btnRRDetails.Text = "Record Re-assignment Details"
        Me.btnRRDetails.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(299, 238)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Business ID"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(297, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Customer ID"
        '
        'txtCustomerID
        '
        Me.txtCustomerID.BackColor = System.Drawing.Color.White
        Me.txtCustomerID.Location = New System.Drawing.Point(225, 95)
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.ReadOnly = True
        Me.txtCustomerID.Size = New System.Drawing.Size(137, 20)
        Me.txtCustomerID.TabIndex = 45
        Me.txtCustomerID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dateExpectedOut
        '
        Me.dateExpectedOut.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateExpectedOut.Location = New System.Drawing.Point(130, 203)
        Me.dateExpectedOut.Name = "dateExpectedOut"
        Me.dateExpectedOut.Size = New System.Drawing.Size(104, 20)
        Me.dateExpectedOut.TabIndex = 44
        '
        'dateAssigned
        '
        Me.dateAssigned.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateAssigned.Location = New System.Drawing.Point(130, 176)
        Me.dateAssigned.Name = "dateAssigned"
        Me.dateAssigned.Size = New System.Drawing.Size(104, 20)
        Me.dateAssigned.TabIndex = 43
        '
        'dateIn
        '
        Me.dateIn.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateIn.Location = New System.Drawing.Point(130, 122)
        Me.dateIn.Name = "dateIn"
        Me.dateIn.Size = New System.Drawing.Size(104, 20)
        Me.dateIn.TabIndex = 42
        '
        'txtprevBusinessID
        '
        Me.txtprevBusinessID.BackColor = System.Drawing.Color.White
        Me.txtprevBusinessID.Location = New System.Drawing.Point(225, 256)
        Me.txtprevBusinessID.Name = "txtprevBusinessID"
        Me.txtprevBusinessID.ReadOnly = True
        Me.txtprevBusinessID.Size = New System.Drawing.Size(137, 20)
        Me.txtprevBusinessID.TabIndex = 41
        Me.txtprevBusinessID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStaff
        '
        Me.txtStaff.BackColor = System.Drawing.Color.White
        Me.txtStaff.Location = New System.Drawing.Point(225, 149)
        Me.txtStaff.Name = "txtStaff"
        Me.txtStaff.ReadOnly = True
        Me.txtStaff.Size = New System.Drawing.Size(137, 20)
        Me.txtStaff.TabIndex = 39
        '
        'btnLOV_Specification
        '
        Me.btnLOV_Specification.Location = New System.Drawing.Point(362, 94)
        Me.btnLOV_Specification.Name = "btnLOV_Specification"
        Me.btnLOV_Specification.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Specification.TabIndex = 37
        Me.btnLOV_Specification.Text = "LOV"
        Me.btnLOV_Specification.UseVisualStyleBackColor = True
        '
        'btnLOV_Reassigned
        '
        Me.btnLOV_Reassigned.Location = New System.Drawing.Point(362, 254)
        Me.btnLOV_Reassigned.Name = "btnLOV_Reassigned"
        Me.btnLOV_Reassigned.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Reassigned.TabIndex = 35
        Me.btnLOV_Reassigned.Text = "LOV"
        Me.btnLOV_Reassigned.UseVisualStyleBackColor = True
        '
        'btnLOV_Staff
        '
        Me.btnLOV_Staff.Location = New System.Drawing.Point(362, 148)
        Me.btnLOV_Staff.Name = "btnLOV_Staff"
        Me.btnLOV_Staff.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Staff.TabIndex = 33
        Me.btnLOV_Staff.Text = "LOV"
        Me.btnLOV_Staff.UseVisualStyleBackColor = True
        '
        'btnLOV_Business
        '
        Me.btnLOV_Business.Location = New System.Drawing.Point(362, 42)
        Me.btnLOV_Business.Name = "btnLOV_Business"
        Me.btnLOV_Business.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Business.TabIndex = 32
        Me.btnLOV_Business.Text = "LOV"
        Me.btnLOV_Business.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(38, 260)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Re-assigned ID"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 207)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Expected Date Out"
        '
        'txtReassigedID
        '
        Me.txtReassigedID.Location = New System.Drawing.Point(130, 256)
        Me.txtReassigedID.Name = "txtReassigedID"
        Me.txtReassigedID.Size = New System.Drawing.Size(94, 20)
        Me.txtReassigedID.TabIndex = 8
        '
        'btnClearForm
        '
        Me.btnClearForm.Location = New System.Drawing.Point(427, 255)
        Me.btnClearForm.Name = "btnClearForm"
        Me.btnClearForm.Size = New System.Drawing.Size(104, 23)
        Me.btnClearForm.TabIndex = 6
        Me.btnClearForm.Text = "Clea&r Form"
        Me.btnClearForm.UseVisualStyleBackColor = True
        '
        'txtUserRecorder
        '
        Me.txtUserRecorder.Location = New System.Drawing.Point(427, 310)
        Me.txtUserRecorder.Name = "txtUserRecorder"
        Me.txtUserRecorder.ReadOnly = True
        Me.txtUserRecorder.Size = New System.Drawing.Size(104, 20)
        Me.txtUserRecorder.TabIndex = 14
        '
        'dateRecorded
        '
        Me.dateRecorded.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateRecorded.Location = New System.Drawing.Point(258, 310)
        Me.dateRecorded.Name = "dateRecorded"
        Me.dateRecorded.Size = New System.Drawing.Size(104, 20)
        Me.dateRecorded.TabIndex = 13
        '
        'txtStaffID
        '
        Me.txtStaffID.Location = New System.Drawing.Point(130, 149)
        Me.txtStaffID.Name = "txtStaffID"
        Me.txtStaffID.Size = New System.Drawing.Size(94, 20)
        Me.txtStaffID.TabIndex = 4
        '
        'txtBusinessID
        '
        Me.txtBusinessID.Location = New System.Drawing.Point(130, 43)
        Me.txtBusinessID.Name = "txtBusinessID"
        Me.txtBusinessID.Size = New System.Drawing.Size(232, 20)
        Me.txtBusinessID.TabIndex = 3
        '
        'txtSpecificationID
        '
        Me.txtSpecificationID.Location = New System.Drawing.Point(130, 95)
        Me.txtSpecificationID.Name = "txtSpecificationID"
        Me.txtSpecificationID.Size = New System.Drawing.Size(94, 20)
        Me.txtSpecificationID.TabIndex = 0
        '
        'lblUserID
        '
        Me.lblUserID.AutoSize = True
        Me.lblUserID.Location = New System.Drawing.Point(378, 313)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(43, 13)
        Me.lblUserID.TabIndex = 8
        Me.lblUserID.Text = "User ID"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(221, 313)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 7
        Me.lblDate.Text = "Date"
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Location = New System.Drawing.Point(42, 180)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(76, 13)
        Me.lblContact.TabIndex = 6
        Me.lblContact.Text = "Assigned Date"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(75, 153)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(43, 13)
        Me.lblAddress.TabIndex = 4
        Me.lblAddress.Text = "Staff ID"
        '
        'lblBusiness
        '
        Me.lblBusiness.AutoSize = True
        Me.lblBusiness.Location = New System.Drawing.Point(55, 47)
        Me.lblBusiness.Name = "lblBusiness"
        Me.lblBusiness.Size = New System.Drawing.Size(63, 13)
        Me.lblBusiness.TabIndex = 3
        Me.lblBusiness.Text = "Business ID"
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(76, 126)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(42, 13)
        Me.lblLastName.TabIndex = 2
        Me.lblLastName.Text = "In Date"
        '
        'lblCustomerID
        '
        Me.lblCustomerID.AutoSize = True
        Me.lblCustomerID.Location = New System.Drawing.Point(36, 99)
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Size = New System.Drawing.Size(82, 13)
        Me.lblCustomerID.TabIndex = 0
        Me.lblCustomerID.Text = "Specification ID"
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
        'frmBusiness
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(658, 497)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBusiness"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Business"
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
    Friend WithEvents lblBusiness As System.Windows.Forms.Label
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents lblCustomerID As System.Windows.Forms.Label
    Friend WithEvents txtStaffID As System.Windows.Forms.TextBox
    Friend WithEvents txtBusinessID As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecificationID As System.Windows.Forms.TextBox
    Friend WithEvents dateRecorded As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtUserRecorder As System.Windows.Forms.TextBox
    Friend WithEvents prDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents prConnection As System.Data.OleDb.OleDbConnection
    Friend WithEvents prCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents prDataSet As System.Data.DataSet
    Friend WithEvents btnClearForm As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtReassigedID As System.Windows.Forms.TextBox
    Friend WithEvents btnLOV_Reassigned As System.Windows.Forms.Button
    Friend WithEvents btnLOV_Staff As System.Windows.Forms.Button
    Friend WithEvents btnLOV_Business As System.Windows.Forms.Button
    Friend WithEvents btnLOV_Specification As System.Windows.Forms.Button
    Friend WithEvents txtprevBusinessID As System.Windows.Forms.TextBox
    Friend WithEvents txtStaff As System.Windows.Forms.TextBox
    Friend WithEvents dateExpectedOut As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateAssigned As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateIn As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnRRDetails As System.Windows.Forms.Button
End Class
