<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpecification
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpecification))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnCreate = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtCustomer = New System.Windows.Forms.TextBox
        Me.txtWtyStatus = New System.Windows.Forms.TextBox
        Me.txtFault = New System.Windows.Forms.TextBox
        Me.txtModel = New System.Windows.Forms.TextBox
        Me.txtCP = New System.Windows.Forms.TextBox
        Me.txtSVCType = New System.Windows.Forms.TextBox
        Me.btnLOV_Specification = New System.Windows.Forms.Button
        Me.btnLOV_WtyStatus = New System.Windows.Forms.Button
        Me.btnLOV_Fault = New System.Windows.Forms.Button
        Me.btnLOV_Model = New System.Windows.Forms.Button
        Me.btnLOV_CP = New System.Windows.Forms.Button
        Me.btnLOV_SVCType = New System.Windows.Forms.Button
        Me.cmbPaid = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtInitialPayment = New System.Windows.Forms.TextBox
        Me.txtCustomerID = New System.Windows.Forms.TextBox
        Me.txtWtyStatusID = New System.Windows.Forms.TextBox
        Me.txtFaultID = New System.Windows.Forms.TextBox
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.btnLOV_Customer = New System.Windows.Forms.Button
        Me.btnClearForm = New System.Windows.Forms.Button
        Me.txtUserRecorder = New System.Windows.Forms.TextBox
        Me.dateRecorded = New System.Windows.Forms.DateTimePicker
        Me.txtIMEI = New System.Windows.Forms.TextBox
        Me.txtModelID = New System.Windows.Forms.TextBox
        Me.txtCPID = New System.Windows.Forms.TextBox
        Me.txtSVCTypeID = New System.Windows.Forms.TextBox
        Me.txtCID = New System.Windows.Forms.TextBox
        Me.txtGSPN = New System.Windows.Forms.TextBox
        Me.txtSpecificationID = New System.Windows.Forms.TextBox
        Me.lblUserID = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblContact = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblLastName = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.lblCustomerID = New System.Windows.Forms.Label
        Me.prDataAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.prCommand = New System.Data.OleDb.OleDbCommand
        Me.prConnection = New System.Data.OleDb.OleDbConnection
        Me.prDataSet = New System.Data.DataSet
        Me.chkAssigned = New System.Windows.Forms.CheckBox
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
        Me.GroupBox1.Controls.Add(Me.chkAssigned)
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
        Me.GroupBox1.Text = "[ Specification Details ]"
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
        Me.GroupBox2.Controls.Add(Me.txtCustomer)
        Me.GroupBox2.Controls.Add(Me.txtWtyStatus)
        Me.GroupBox2.Controls.Add(Me.txtFault)
        Me.GroupBox2.Controls.Add(Me.txtModel)
        Me.GroupBox2.Controls.Add(Me.txtCP)
        Me.GroupBox2.Controls.Add(Me.txtSVCType)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Specification)
        Me.GroupBox2.Controls.Add(Me.btnLOV_WtyStatus)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Fault)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Model)
        Me.GroupBox2.Controls.Add(Me.btnLOV_CP)
        Me.GroupBox2.Controls.Add(Me.btnLOV_SVCType)
        Me.GroupBox2.Controls.Add(Me.cmbPaid)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtInitialPayment)
        Me.GroupBox2.Controls.Add(Me.txtCustomerID)
        Me.GroupBox2.Controls.Add(Me.txtWtyStatusID)
        Me.GroupBox2.Controls.Add(Me.txtFaultID)
        Me.GroupBox2.Controls.Add(Me.txtSN)
        Me.GroupBox2.Controls.Add(Me.btnLOV_Customer)
        Me.GroupBox2.Controls.Add(Me.btnClearForm)
        Me.GroupBox2.Controls.Add(Me.txtUserRecorder)
        Me.GroupBox2.Controls.Add(Me.dateRecorded)
        Me.GroupBox2.Controls.Add(Me.txtIMEI)
        Me.GroupBox2.Controls.Add(Me.txtModelID)
        Me.GroupBox2.Controls.Add(Me.txtCPID)
        Me.GroupBox2.Controls.Add(Me.txtSVCTypeID)
        Me.GroupBox2.Controls.Add(Me.txtCID)
        Me.GroupBox2.Controls.Add(Me.txtGSPN)
        Me.GroupBox2.Controls.Add(Me.txtSpecificationID)
        Me.GroupBox2.Controls.Add(Me.lblUserID)
        Me.GroupBox2.Controls.Add(Me.lblDate)
        Me.GroupBox2.Controls.Add(Me.lblContact)
        Me.GroupBox2.Controls.Add(Me.lblEmail)
        Me.GroupBox2.Controls.Add(Me.lblAddress)
        Me.GroupBox2.Controls.Add(Me.lblName)
        Me.GroupBox2.Controls.Add(Me.lblLastName)
        Me.GroupBox2.Controls.Add(Me.lblFirstName)
        Me.GroupBox2.Controls.Add(Me.lblCustomerID)
        Me.GroupBox2.Location = New System.Drawing.Point(35, 41)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(558, 354)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'txtCustomer
        '
        Me.txtCustomer.BackColor = System.Drawing.Color.White
        Me.txtCustomer.Location = New System.Drawing.Point(204, 263)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.ReadOnly = True
        Me.txtCustomer.Size = New System.Drawing.Size(137, 20)
        Me.txtCustomer.TabIndex = 43
        '
        'txtWtyStatus
        '
        Me.txtWtyStatus.BackColor = System.Drawing.Color.White
        Me.txtWtyStatus.Location = New System.Drawing.Point(204, 240)
        Me.txtWtyStatus.Name = "txtWtyStatus"
        Me.txtWtyStatus.ReadOnly = True
        Me.txtWtyStatus.Size = New System.Drawing.Size(137, 20)
        Me.txtWtyStatus.TabIndex = 42
        '
        'txtFault
        '
        Me.txtFault.BackColor = System.Drawing.Color.White
        Me.txtFault.Location = New System.Drawing.Point(204, 217)
        Me.txtFault.Name = "txtFault"
        Me.txtFault.ReadOnly = True
        Me.txtFault.Size = New System.Drawing.Size(137, 20)
        Me.txtFault.TabIndex = 41
        '
        'txtModel
        '
        Me.txtModel.BackColor = System.Drawing.Color.White
        Me.txtModel.Location = New System.Drawing.Point(204, 145)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.ReadOnly = True
        Me.txtModel.Size = New System.Drawing.Size(137, 20)
        Me.txtModel.TabIndex = 40
        '
        'txtCP
        '
        Me.txtCP.BackColor = System.Drawing.Color.White
        Me.txtCP.Location = New System.Drawing.Point(204, 122)
        Me.txtCP.Name = "txtCP"
        Me.txtCP.ReadOnly = True
        Me.txtCP.Size = New System.Drawing.Size(137, 20)
        Me.txtCP.TabIndex = 39
        '
        'txtSVCType
        '
        Me.txtSVCType.BackColor = System.Drawing.Color.White
        Me.txtSVCType.Location = New System.Drawing.Point(204, 99)
        Me.txtSVCType.Name = "txtSVCType"
        Me.txtSVCType.ReadOnly = True
        Me.txtSVCType.Size = New System.Drawing.Size(137, 20)
        Me.txtSVCType.TabIndex = 38
        '
        'btnLOV_Specification
        '
        Me.btnLOV_Specification.Location = New System.Drawing.Point(341, 29)
        Me.btnLOV_Specification.Name = "btnLOV_Specification"
        Me.btnLOV_Specification.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Specification.TabIndex = 37
        Me.btnLOV_Specification.Text = "LOV"
        Me.btnLOV_Specification.UseVisualStyleBackColor = True
        '
        'btnLOV_WtyStatus
        '
        Me.btnLOV_WtyStatus.Location = New System.Drawing.Point(341, 239)
        Me.btnLOV_WtyStatus.Name = "btnLOV_WtyStatus"
        Me.btnLOV_WtyStatus.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_WtyStatus.TabIndex = 36
        Me.btnLOV_WtyStatus.Text = "LOV"
        Me.btnLOV_WtyStatus.UseVisualStyleBackColor = True
        '
        'btnLOV_Fault
        '
        Me.btnLOV_Fault.Location = New System.Drawing.Point(341, 216)
        Me.btnLOV_Fault.Name = "btnLOV_Fault"
        Me.btnLOV_Fault.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Fault.TabIndex = 35
        Me.btnLOV_Fault.Text = "LOV"
        Me.btnLOV_Fault.UseVisualStyleBackColor = True
        '
        'btnLOV_Model
        '
        Me.btnLOV_Model.Location = New System.Drawing.Point(341, 144)
        Me.btnLOV_Model.Name = "btnLOV_Model"
        Me.btnLOV_Model.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Model.TabIndex = 34
        Me.btnLOV_Model.Text = "LOV"
        Me.btnLOV_Model.UseVisualStyleBackColor = True
        '
        'btnLOV_CP
        '
        Me.btnLOV_CP.Location = New System.Drawing.Point(341, 121)
        Me.btnLOV_CP.Name = "btnLOV_CP"
        Me.btnLOV_CP.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_CP.TabIndex = 33
        Me.btnLOV_CP.Text = "LOV"
        Me.btnLOV_CP.UseVisualStyleBackColor = True
        '
        'btnLOV_SVCType
        '
        Me.btnLOV_SVCType.Location = New System.Drawing.Point(341, 98)
        Me.btnLOV_SVCType.Name = "btnLOV_SVCType"
        Me.btnLOV_SVCType.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_SVCType.TabIndex = 32
        Me.btnLOV_SVCType.Text = "LOV"
        Me.btnLOV_SVCType.UseVisualStyleBackColor = True
        '
        'cmbPaid
        '
        Me.cmbPaid.FormattingEnabled = True
        Me.cmbPaid.Items.AddRange(New Object() {"", "Yes", "No"})
        Me.cmbPaid.Location = New System.Drawing.Point(109, 309)
        Me.cmbPaid.Name = "cmbPaid"
        Me.cmbPaid.Size = New System.Drawing.Size(94, 21)
        Me.cmbPaid.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(75, 312)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Paid"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 289)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Initial Payment"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 266)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Customer ID"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 243)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Wty Status ID"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(59, 220)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Fault ID"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(81, 197)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "SN"
        '
        'txtInitialPayment
        '
        Me.txtInitialPayment.Location = New System.Drawing.Point(109, 286)
        Me.txtInitialPayment.Name = "txtInitialPayment"
        Me.txtInitialPayment.Size = New System.Drawing.Size(274, 20)
        Me.txtInitialPayment.TabIndex = 11
        '
        'txtCustomerID
        '
        Me.txtCustomerID.Location = New System.Drawing.Point(109, 263)
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.Size = New System.Drawing.Size(94, 20)
        Me.txtCustomerID.TabIndex = 10
        '
        'txtWtyStatusID
        '
        Me.txtWtyStatusID.Location = New System.Drawing.Point(109, 240)
        Me.txtWtyStatusID.Name = "txtWtyStatusID"
        Me.txtWtyStatusID.Size = New System.Drawing.Size(94, 20)
        Me.txtWtyStatusID.TabIndex = 9
        '
        'txtFaultID
        '
        Me.txtFaultID.Location = New System.Drawing.Point(109, 217)
        Me.txtFaultID.Name = "txtFaultID"
        Me.txtFaultID.Size = New System.Drawing.Size(94, 20)
        Me.txtFaultID.TabIndex = 8
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(109, 194)
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(274, 20)
        Me.txtSN.TabIndex = 7
        '
        'btnLOV_Customer
        '
        Me.btnLOV_Customer.Location = New System.Drawing.Point(341, 262)
        Me.btnLOV_Customer.Name = "btnLOV_Customer"
        Me.btnLOV_Customer.Size = New System.Drawing.Size(42, 23)
        Me.btnLOV_Customer.TabIndex = 18
        Me.btnLOV_Customer.Text = "LOV"
        Me.btnLOV_Customer.UseVisualStyleBackColor = True
        '
        'btnClearForm
        '
        Me.btnClearForm.Location = New System.Drawing.Point(456, 239)
        Me.btnClearForm.Name = "btnClearForm"
        Me.btnClearForm.Size = New System.Drawing.Size(75, 23)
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
        Me.dateRecorded.Location = New System.Drawing.Point(427, 286)
        Me.dateRecorded.Name = "dateRecorded"
        Me.dateRecorded.Size = New System.Drawing.Size(104, 20)
        Me.dateRecorded.TabIndex = 13
        '
        'txtIMEI
        '
        Me.txtIMEI.Location = New System.Drawing.Point(109, 168)
        Me.txtIMEI.Name = "txtIMEI"
        Me.txtIMEI.Size = New System.Drawing.Size(274, 20)
        Me.txtIMEI.TabIndex = 6
        '
        'txtModelID
        '
        Me.txtModelID.Location = New System.Drawing.Point(109, 145)
        Me.txtModelID.Name = "txtModelID"
        Me.txtModelID.Size = New System.Drawing.Size(94, 20)
        Me.txtModelID.TabIndex = 5
        '
        'txtCPID
        '
        Me.txtCPID.Location = New System.Drawing.Point(109, 122)
        Me.txtCPID.Name = "txtCPID"
        Me.txtCPID.Size = New System.Drawing.Size(94, 20)
        Me.txtCPID.TabIndex = 4
        '
        'txtSVCTypeID
        '
        Me.txtSVCTypeID.Location = New System.Drawing.Point(109, 99)
        Me.txtSVCTypeID.Name = "txtSVCTypeID"
        Me.txtSVCTypeID.Size = New System.Drawing.Size(94, 20)
        Me.txtSVCTypeID.TabIndex = 3
        '
        'txtCID
        '
        Me.txtCID.Location = New System.Drawing.Point(109, 76)
        Me.txtCID.Name = "txtCID"
        Me.txtCID.Size = New System.Drawing.Size(274, 20)
        Me.txtCID.TabIndex = 2
        '
        'txtGSPN
        '
        Me.txtGSPN.Location = New System.Drawing.Point(109, 53)
        Me.txtGSPN.Name = "txtGSPN"
        Me.txtGSPN.Size = New System.Drawing.Size(274, 20)
        Me.txtGSPN.TabIndex = 1
        '
        'txtSpecificationID
        '
        Me.txtSpecificationID.Location = New System.Drawing.Point(109, 30)
        Me.txtSpecificationID.Name = "txtSpecificationID"
        Me.txtSpecificationID.Size = New System.Drawing.Size(232, 20)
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
        Me.lblDate.Location = New System.Drawing.Point(391, 289)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 7
        Me.lblDate.Text = "Date"
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Location = New System.Drawing.Point(74, 171)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(29, 13)
        Me.lblContact.TabIndex = 6
        Me.lblContact.Text = "IMEI"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(53, 148)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(50, 13)
        Me.lblEmail.TabIndex = 5
        Me.lblEmail.Text = "Model ID"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(68, 125)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(35, 13)
        Me.lblAddress.TabIndex = 4
        Me.lblAddress.Text = "CP ID"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(34, 102)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(69, 13)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "SVC Type ID"
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(78, 79)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(25, 13)
        Me.lblLastName.TabIndex = 2
        Me.lblLastName.Text = "CID"
        '
        'lblFirstName
        '
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Location = New System.Drawing.Point(66, 56)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(37, 13)
        Me.lblFirstName.TabIndex = 1
        Me.lblFirstName.Text = "GSPN"
        '
        'lblCustomerID
        '
        Me.lblCustomerID.AutoSize = True
        Me.lblCustomerID.Location = New System.Drawing.Point(21, 33)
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
        'chkAssigned
        '
        Me.chkAssigned.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAssigned.AutoSize = True
        Me.chkAssigned.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAssigned.Enabled = False
        Me.chkAssigned.Location = New System.Drawing.Point(455, 18)
        Me.chkAssigned.Name = "chkAssigned"
        Me.chkAssigned.Size = New System.Drawing.Size(138, 17)
        Me.chkAssigned.TabIndex = 6
        Me.chkAssigned.Text = "Item has been assigned"
        Me.chkAssigned.UseVisualStyleBackColor = True
        '
        'frmSpecification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(658, 497)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSpecification"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Specification"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents lblCustomerID As System.Windows.Forms.Label
    Friend WithEvents txtIMEI As System.Windows.Forms.TextBox
    Friend WithEvents txtModelID As System.Windows.Forms.TextBox
    Friend WithEvents txtCPID As System.Windows.Forms.TextBox
    Friend WithEvents txtSVCTypeID As System.Windows.Forms.TextBox
    Friend WithEvents txtCID As System.Windows.Forms.TextBox
    Friend WithEvents txtGSPN As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecificationID As System.Windows.Forms.TextBox
    Friend WithEvents dateRecorded As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtUserRecorder As System.Windows.Forms.TextBox
    Friend WithEvents prDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents prConnection As System.Data.OleDb.OleDbConnection
    Friend WithEvents prCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents prDataSet As System.Data.DataSet
    Friend WithEvents btnClearForm As System.Windows.Forms.Button
    Friend WithEvents btnLOV_Customer As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtInitialPayment As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents txtWtyStatusID As System.Windows.Forms.TextBox
    Friend WithEvents txtFaultID As System.Windows.Forms.TextBox
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents cmbPaid As System.Windows.Forms.ComboBox
    Friend WithEvents btnLOV_WtyStatus As System.Windows.Forms.Button
    Friend WithEvents btnLOV_Fault As System.Windows.Forms.Button
    Friend WithEvents btnLOV_Model As System.Windows.Forms.Button
    Friend WithEvents btnLOV_CP As System.Windows.Forms.Button
    Friend WithEvents btnLOV_SVCType As System.Windows.Forms.Button
    Friend WithEvents btnLOV_Specification As System.Windows.Forms.Button
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents txtWtyStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtFault As System.Windows.Forms.TextBox
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents txtCP As System.Windows.Forms.TextBox
    Friend WithEvents txtSVCType As System.Windows.Forms.TextBox
    Friend WithEvents chkAssigned As System.Windows.Forms.CheckBox
End Class
