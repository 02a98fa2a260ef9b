<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRepairs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRepairs))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnCreate = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dateDelivery = New System.Windows.Forms.DateTimePicker
        Me.dateRepair = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRepairStatus = New System.Windows.Forms.TextBox
        Me.txtReplacementPart = New System.Windows.Forms.TextBox
        Me.txtTechnicalRemark = New System.Windows.Forms.TextBox
        Me.txtSpecificationID = New System.Windows.Forms.TextBox
        Me.btnLOV_Repair = New System.Windows.Forms.Button
        Me.btnLOV_ReplacementPart = New System.Windows.Forms.Button
        Me.btnLOV_TechnicalRemark = New System.Windows.Forms.Button
        Me.btnLOV_Business = New System.Windows.Forms.Button
        Me.cmbPaid = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtQCTested = New System.Windows.Forms.TextBox
        Me.txtRepairStatusID = New System.Windows.Forms.TextBox
        Me.txtCostofRepair = New System.Windows.Forms.TextBox
        Me.btnLOV_RepairStatus = New System.Windows.Forms.Button
        Me.btnClearForm = New System.Windows.Forms.Button
        Me.txtUserRecorder = New System.Windows.Forms.TextBox
        Me.dateRecorded = New System.Windows.Forms.DateTimePicker
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.txtReplacementPartID = New System.Windows.Forms.TextBox
        Me.txtTechnicalRemarkID = New System.Windows.Forms.TextBox
        Me.txtBusinessID = New System.Windows.Forms.TextBox
        Me.txtRepairID = New System.Windows.Forms.TextBox
        Me.lblUserID = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblContact = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblLastName = New System.Windows.Forms.Label
        Me.lblCustomerID = New System.Windows.Forms.Label
        Me.prDataAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.prCommand = New System.Data.OleDb.OleDbCommand
        Me.prConnection = New System.Data.OleDb.OleDbConnection
        Me.prDataSet = New System.Data.DataSet
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.prDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.btnUpdate)
        Me.GroupBox1.Controls.Add(Me.btnCreate)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(711, 475)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "[ Repairs Details ]"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(599, 425)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Cl&ose"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(496, 425)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.Location = New System.Drawing.Point(408, 425)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "&Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.Location = New System.Drawing.Point(320, 425)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 1
        Me.btnUpdate.Text = "&Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnCreate
        '
        Me.btnCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreate.Location = New System.Drawing.Point(232, 425)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(75, 23)
        Me.btnCreate.TabIndex = 0
        Me.btnCreate.Text = "&Create"
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.dateDelivery)
        Me.GroupBox2.Controls.Add(Me.dateRepair)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtRepairStatus)
        Me.GroupBox2.Controls.Add(Me.txtReplacementPart)
        Me.GroupBox2.Controls.Add(Me.txtTechnicalRemark)
        Me.GroupBox2.Controls.Add(Me.txtSpecificationID)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Repair)
        Me.GroupBox2.Controls.Add(Me.btnLOV_ReplacementPart)
        Me.GroupBox2.Controls.Add(Me.btnLOV_TechnicalRemark)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Business)
        Me.GroupBox2.Controls.Add(Me.cmbPaid)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtQCTested)
        Me.GroupBox2.Controls.Add(Me.txtRepairStatusID)
        Me.GroupBox2.Controls.Add(Me.txtCostofRepair)
        Me.GroupBox2.Controls.Add(Me.btnLOV_RepairStatus)
        Me.GroupBox2.Controls.Add(Me.btnClearForm)
        Me.GroupBox2.Controls.Add(Me.txtUserRecorder)
        Me.GroupBox2.Controls.Add(Me.dateRecorded)
        Me.GroupBox2.Controls.Add(Me.txtDescription)
        Me.GroupBox2.Controls.Add(Me.txtReplacementPartID)
        Me.GroupBox2.Controls.Add(Me.txtTechnicalRemarkID)
        Me.GroupBox2.Controls.Add(Me.txtBusinessID)
        Me.GroupBox2.Controls.Add(Me.txtRepairID)
        Me.GroupBox2.Controls.Add(Me.lblUserID)
        Me.GroupBox2.Controls.Add(Me.lblDate)
        Me.GroupBox2.Controls.Add(Me.lblContact)
        Me.GroupBox2.Controls.Add(Me.lblEmail)
        Me.GroupBox2.Controls.Add(Me.lblAddress)
        Me.GroupBox2.Controls.Add(Me.lblName)
        Me.GroupBox2.Controls.Add(Me.lblLastName)
        Me.GroupBox2.Controls.Add(Me.lblCustomerID)
        Me.GroupBox2.Location = New System.Drawing.Point(35, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(591, 372)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'dateDelivery
        '
        Me.dateDelivery.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateDelivery.Location = New System.Drawing.Point(135, 276)
        Me.dateDelivery.Name = "dateDelivery"
        Me.dateDelivery.Size = New System.Drawing.Size(104, 20)
        Me.dateDelivery.TabIndex = 12
        '
        'dateRepair
        '
        Me.dateRepair.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateRepair.Location = New System.Drawing.Point(135, 104)
        Me.dateRepair.Name = "dateRepair"
        Me.dateRepair.Size = New System.Drawing.Size(104, 20)
        Me.dateRepair.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(56, 280)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Delivery Date"
        '
        'txtRepairStatus
        '
        Me.txtRepairStatus.BackColor = System.Drawing.Color.White
        Me.txtRepairStatus.Location = New System.Drawing.Point(230, 306)
        Me.txtRepairStatus.Name = "txtRepairStatus"
        Me.txtRepairStatus.ReadOnly = True
        Me.txtRepairStatus.Size = New System.Drawing.Size(137, 20)
        Me.txtRepairStatus.TabIndex = 43
        '
        'txtReplacementPart
        '
        Me.txtReplacementPart.BackColor = System.Drawing.Color.White
        Me.txtReplacementPart.Location = New System.Drawing.Point(230, 201)
        Me.txtReplacementPart.Name = "txtReplacementPart"
        Me.txtReplacementPart.ReadOnly = True
        Me.txtReplacementPart.Size = New System.Drawing.Size(137, 20)
        Me.txtReplacementPart.TabIndex = 40
        '
        'txtTechnicalRemark
        '
        Me.txtTechnicalRemark.BackColor = System.Drawing.Color.White
        Me.txtTechnicalRemark.Location = New System.Drawing.Point(230, 179)
        Me.txtTechnicalRemark.Name = "txtTechnicalRemark"
        Me.txtTechnicalRemark.ReadOnly = True
        Me.txtTechnicalRemark.Size = New System.Drawing.Size(137, 20)
        Me.txtTechnicalRemark.TabIndex = 39
        '
        'txtSpecificationID
        '
        Me.txtSpecificationID.BackColor = System.Drawing.Color.White
        Me.txtSpecificationID.Location = New System.Drawing.Point(230, 80)
        Me.txtSpecificationID.Name = "txtSpecificationID"
        Me.txtSpecificationID.ReadOnly = True
        Me.txtSpecificationID.Size = New System.Drawing.Size(137, 20)
        Me.txtSpecificationID.TabIndex = 38
        '
        'btnLOV_Repair
        '
        Me.btnLOV_Repair.Location = New System.Drawing.Point(367, 28)
        Me.btnLOV_Repair.Name = "btnLOV_Repair"
        Me.btnLOV_Repair.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Repair.TabIndex = 1
        Me.btnLOV_Repair.Text = "LOV"
        Me.btnLOV_Repair.UseVisualStyleBackColor = True
        '
        'btnLOV_ReplacementPart
        '
        Me.btnLOV_ReplacementPart.Location = New System.Drawing.Point(367, 200)
        Me.btnLOV_ReplacementPart.Name = "btnLOV_ReplacementPart"
        Me.btnLOV_ReplacementPart.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_ReplacementPart.TabIndex = 9
        Me.btnLOV_ReplacementPart.Text = "LOV"
        Me.btnLOV_ReplacementPart.UseVisualStyleBackColor = True
        '
        'btnLOV_TechnicalRemark
        '
        Me.btnLOV_TechnicalRemark.Location = New System.Drawing.Point(367, 178)
        Me.btnLOV_TechnicalRemark.Name = "btnLOV_TechnicalRemark"
        Me.btnLOV_TechnicalRemark.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_TechnicalRemark.TabIndex = 7
        Me.btnLOV_TechnicalRemark.Text = "LOV"
        Me.btnLOV_TechnicalRemark.UseVisualStyleBackColor = True
        '
        'btnLOV_Business
        '
        Me.btnLOV_Business.Location = New System.Drawing.Point(367, 79)
        Me.btnLOV_Business.Name = "btnLOV_Business"
        Me.btnLOV_Business.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Business.TabIndex = 3
        Me.btnLOV_Business.Text = "LOV"
        Me.btnLOV_Business.UseVisualStyleBackColor = True
        '
        'cmbPaid
        '
        Me.cmbPaid.FormattingEnabled = True
        Me.cmbPaid.Items.AddRange(New Object() {"", "Yes", "No"})
        Me.cmbPaid.Location = New System.Drawing.Point(135, 333)
        Me.cmbPaid.Name = "cmbPaid"
        Me.cmbPaid.Size = New System.Drawing.Size(94, 21)
        Me.cmbPaid.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(99, 337)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Paid"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(69, 231)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "QC Tested"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(42, 310)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Repair Status ID"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(53, 257)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Cost of Repair"
        '
        'txtQCTested
        '
        Me.txtQCTested.Location = New System.Drawing.Point(135, 227)
        Me.txtQCTested.Name = "txtQCTested"
        Me.txtQCTested.Size = New System.Drawing.Size(274, 20)
        Me.txtQCTested.TabIndex = 10
        '
        'txtRepairStatusID
        '
        Me.txtRepairStatusID.Location = New System.Drawing.Point(135, 306)
        Me.txtRepairStatusID.Name = "txtRepairStatusID"
        Me.txtRepairStatusID.Size = New System.Drawing.Size(94, 20)
        Me.txtRepairStatusID.TabIndex = 13
        '
        'txtCostofRepair
        '
        Me.txtCostofRepair.Location = New System.Drawing.Point(135, 253)
        Me.txtCostofRepair.Name = "txtCostofRepair"
        Me.txtCostofRepair.Size = New System.Drawing.Size(274, 20)
        Me.txtCostofRepair.TabIndex = 11
        '
        'btnLOV_RepairStatus
        '
        Me.btnLOV_RepairStatus.Location = New System.Drawing.Point(367, 305)
        Me.btnLOV_RepairStatus.Name = "btnLOV_RepairStatus"
        Me.btnLOV_RepairStatus.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_RepairStatus.TabIndex = 14
        Me.btnLOV_RepairStatus.Text = "LOV"
        Me.btnLOV_RepairStatus.UseVisualStyleBackColor = True
        '
        'btnClearForm
        '
        Me.btnClearForm.Location = New System.Drawing.Point(499, 282)
        Me.btnClearForm.Name = "btnClearForm"
        Me.btnClearForm.Size = New System.Drawing.Size(75, 23)
        Me.btnClearForm.TabIndex = 18
        Me.btnClearForm.Text = "Clea&r Form"
        Me.btnClearForm.UseVisualStyleBackColor = True
        '
        'txtUserRecorder
        '
        Me.txtUserRecorder.Location = New System.Drawing.Point(470, 335)
        Me.txtUserRecorder.Name = "txtUserRecorder"
        Me.txtUserRecorder.ReadOnly = True
        Me.txtUserRecorder.Size = New System.Drawing.Size(104, 20)
        Me.txtUserRecorder.TabIndex = 17
        '
        'dateRecorded
        '
        Me.dateRecorded.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateRecorded.Location = New System.Drawing.Point(306, 335)
        Me.dateRecorded.Name = "dateRecorded"
        Me.dateRecorded.Size = New System.Drawing.Size(104, 20)
        Me.dateRecorded.TabIndex = 16
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(135, 130)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(274, 46)
        Me.txtDescription.TabIndex = 5
        '
        'txtReplacementPartID
        '
        Me.txtReplacementPartID.Location = New System.Drawing.Point(135, 201)
        Me.txtReplacementPartID.Name = "txtReplacementPartID"
        Me.txtReplacementPartID.Size = New System.Drawing.Size(94, 20)
        Me.txtReplacementPartID.TabIndex = 8
        '
        'txtTechnicalRemarkID
        '
        Me.txtTechnicalRemarkID.Location = New System.Drawing.Point(135, 179)
        Me.txtTechnicalRemarkID.Name = "txtTechnicalRemarkID"
        Me.txtTechnicalRemarkID.Size = New System.Drawing.Size(94, 20)
        Me.txtTechnicalRemarkID.TabIndex = 6
        '
        'txtBusinessID
        '
        Me.txtBusinessID.Location = New System.Drawing.Point(135, 80)
        Me.txtBusinessID.Name = "txtBusinessID"
        Me.txtBusinessID.Size = New System.Drawing.Size(94, 20)
        Me.txtBusinessID.TabIndex = 2
        '
        'txtRepairID
        '
        Me.txtRepairID.Location = New System.Drawing.Point(135, 29)
        Me.txtRepairID.Name = "txtRepairID"
        Me.txtRepairID.Size = New System.Drawing.Size(232, 20)
        Me.txtRepairID.TabIndex = 0
        '
        'lblUserID
        '
        Me.lblUserID.AutoSize = True
        Me.lblUserID.Location = New System.Drawing.Point(421, 338)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(43, 13)
        Me.lblUserID.TabIndex = 8
        Me.lblUserID.Text = "User ID"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(270, 338)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 7
        Me.lblDate.Text = "Date"
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Location = New System.Drawing.Point(67, 130)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(60, 13)
        Me.lblContact.TabIndex = 6
        Me.lblContact.Text = "Description"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(21, 205)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(106, 13)
        Me.lblEmail.TabIndex = 5
        Me.lblEmail.Text = "Replacement Part ID"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(19, 183)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(108, 13)
        Me.lblAddress.TabIndex = 4
        Me.lblAddress.Text = "Technical Remark ID"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(64, 84)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(63, 13)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "Business ID"
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(63, 108)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(64, 13)
        Me.lblLastName.TabIndex = 2
        Me.lblLastName.Text = "Repair Date"
        '
        'lblCustomerID
        '
        Me.lblCustomerID.AutoSize = True
        Me.lblCustomerID.Location = New System.Drawing.Point(75, 33)
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Size = New System.Drawing.Size(52, 13)
        Me.lblCustomerID.TabIndex = 0
        Me.lblCustomerID.Text = "Repair ID"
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(285, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Specification ID"
        '
        'frmRepairs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(739, 504)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRepairs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Repairs"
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
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents lblCustomerID As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtReplacementPartID As System.Windows.Forms.TextBox
    Friend WithEvents txtTechnicalRemarkID As System.Windows.Forms.TextBox
    Friend WithEvents txtBusinessID As System.Windows.Forms.TextBox
    Friend WithEvents txtRepairID As System.Windows.Forms.TextBox
    Friend WithEvents dateRecorded As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtUserRecorder As System.Windows.Forms.TextBox
    Friend WithEvents prDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents prConnection As System.Data.OleDb.OleDbConnection
    Friend WithEvents prCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents prDataSet As System.Data.DataSet
    Friend WithEvents btnClearForm As System.Windows.Forms.Button
    Friend WithEvents btnLOV_RepairStatus As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtQCTested As System.Windows.Forms.TextBox
    Friend WithEvents txtRepairStatusID As System.Windows.Forms.TextBox
    Friend WithEvents txtCostofRepair As System.Windows.Forms.TextBox
    Friend WithEvents cmbPaid As System.Windows.Forms.ComboBox
    Friend WithEvents btnLOV_ReplacementPart As System.Windows.Forms.Button
    Friend WithEvents btnLOV_TechnicalRemark As System.Windows.Forms.Button
    Friend WithEvents btnLOV_Business As System.Windows.Forms.Button
    Friend WithEvents btnLOV_Repair As System.Windows.Forms.Button
    Friend WithEvents txtRepairStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtReplacementPart As System.Windows.Forms.TextBox
    Friend WithEvents txtTechnicalRemark As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecificationID As System.Windows.Forms.TextBox
    Friend WithEvents dateDelivery As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateRepair As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
