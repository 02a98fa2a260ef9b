<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStaffGroup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStaffGroup))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnLOV_StaffGroupID = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbStaffGroupID = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmblog = New System.Windows.Forms.ComboBox
        Me.cmbdepartment = New System.Windows.Forms.ComboBox
        Me.cmbstaffgroup = New System.Windows.Forms.ComboBox
        Me.cmbreassigned = New System.Windows.Forms.ComboBox
        Me.cmbbusiness = New System.Windows.Forms.ComboBox
        Me.cmbrepair = New System.Windows.Forms.ComboBox
        Me.cmbspecification = New System.Windows.Forms.ComboBox
        Me.cmbreplacementpart = New System.Windows.Forms.ComboBox
        Me.cmbrepairstatus = New System.Windows.Forms.ComboBox
        Me.cmbtechnicalremark = New System.Windows.Forms.ComboBox
        Me.cmbstaff = New System.Windows.Forms.ComboBox
        Me.cmbcustomer = New System.Windows.Forms.ComboBox
        Me.cmbwtystatus = New System.Windows.Forms.ComboBox
        Me.cmbFault = New System.Windows.Forms.ComboBox
        Me.cmbmodel = New System.Windows.Forms.ComboBox
        Me.cmbcp = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbsvctype = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnCreate = New System.Windows.Forms.Button
        Me.txtUserRecorder = New System.Windows.Forms.TextBox
        Me.dateRecorded = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.prDataAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.prCommand = New System.Data.OleDb.OleDbCommand
        Me.prConnection = New System.Data.OleDb.OleDbConnection
        Me.prDataSet = New System.Data.DataSet
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.prDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(560, 352)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnLOV_StaffGroupID)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtDescription)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.cmbStaffGroupID)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.btnClose)
        Me.TabPage1.Controls.Add(Me.btnDelete)
        Me.TabPage1.Controls.Add(Me.btnSearch)
        Me.TabPage1.Controls.Add(Me.btnUpdate)
        Me.TabPage1.Controls.Add(Me.btnCreate)
        Me.TabPage1.Controls.Add(Me.txtUserRecorder)
        Me.TabPage1.Controls.Add(Me.dateRecorded)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(552, 326)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Priviledges"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnLOV_StaffGroupID
        '
        Me.btnLOV_StaffGroupID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLOV_StaffGroupID.Location = New System.Drawing.Point(128, 24)
        Me.btnLOV_StaffGroupID.Name = "btnLOV_StaffGroupID"
        Me.btnLOV_StaffGroupID.Size = New System.Drawing.Size(21, 23)
        Me.btnLOV_StaffGroupID.TabIndex = 37
        Me.btnLOV_StaffGroupID.Text = "&F"
        Me.btnLOV_StaffGroupID.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(9, 66)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(140, 102)
        Me.txtDescription.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Staff Group"
        '
        'cmbStaffGroupID
        '
        Me.cmbStaffGroupID.FormattingEnabled = True
        Me.cmbStaffGroupID.Location = New System.Drawing.Point(9, 25)
        Me.cmbStaffGroupID.Name = "cmbStaffGroupID"
        Me.cmbStaffGroupID.Size = New System.Drawing.Size(121, 21)
        Me.cmbStaffGroupID.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmblog)
        Me.GroupBox1.Controls.Add(Me.cmbdepartment)
        Me.GroupBox1.Controls.Add(Me.cmbstaffgroup)
        Me.GroupBox1.Controls.Add(Me.cmbreassigned)
        Me.GroupBox1.Controls.Add(Me.cmbbusiness)
        Me.GroupBox1.Controls.Add(Me.cmbrepair)
        Me.GroupBox1.Controls.Add(Me.cmbspecification)
        Me.GroupBox1.Controls.Add(Me.cmbreplacementpart)
        Me.GroupBox1.Controls.Add(Me.cmbrepairstatus)
        Me.GroupBox1.Controls.Add(Me.cmbtechnicalremark)
        Me.GroupBox1.Controls.Add(Me.cmbstaff)
        Me.GroupBox1.Controls.Add(Me.cmbcustomer)
        Me.GroupBox1.Controls.Add(Me.cmbwtystatus)
        Me.GroupBox1.Controls.Add(Me.cmbFault)
        Me.GroupBox1.Controls.Add(Me.cmbmodel)
        Me.GroupBox1.Controls.Add(Me.cmbcp)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cmbsvctype)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(169, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(374, 270)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        '
        'cmblog
        '
        Me.cmblog.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmblog.FormattingEnabled = True
        Me.cmblog.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmblog.Location = New System.Drawing.Point(287, 225)
        Me.cmblog.Name = "cmblog"
        Me.cmblog.Size = New System.Drawing.Size(56, 21)
        Me.cmblog.TabIndex = 16
        '
        'cmbdepartment
        '
        Me.cmbdepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdepartment.FormattingEnabled = True
        Me.cmbdepartment.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbdepartment.Location = New System.Drawing.Point(287, 197)
        Me.cmbdepartment.Name = "cmbdepartment"
        Me.cmbdepartment.Size = New System.Drawing.Size(56, 21)
        Me.cmbdepartment.TabIndex = 15
        '
        'cmbstaffgroup
        '
        Me.cmbstaffgroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbstaffgroup.FormattingEnabled = True
        Me.cmbstaffgroup.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbstaffgroup.Location = New System.Drawing.Point(287, 169)
        Me.cmbstaffgroup.Name = "cmbstaffgroup"
        Me.cmbstaffgroup.Size = New System.Drawing.Size(56, 21)
        Me.cmbstaffgroup.TabIndex = 14
        '
        'cmbreassigned
        '
        Me.cmbreassigned.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbreassigned.FormattingEnabled = True
        Me.cmbreassigned.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbreassigned.Location = New System.Drawing.Point(287, 141)
        Me.cmbreassigned.Name = "cmbreassigned"
        Me.cmbreassigned.Size = New System.Drawing.Size(56, 21)
        Me.cmbreassigned.TabIndex = 13
        '
        'cmbbusiness
        '
        Me.cmbbusiness.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbusiness.FormattingEnabled = True
        Me.cmbbusiness.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbbusiness.Location = New System.Drawing.Point(287, 113)
        Me.cmbbusiness.Name = "cmbbusiness"
        Me.cmbbusiness.Size = New System.Drawing.Size(56, 21)
        Me.cmbbusiness.TabIndex = 12
        '
        'cmbrepair
        '
        Me.cmbrepair.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrepair.FormattingEnabled = True
        Me.cmbrepair.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbrepair.Location = New System.Drawing.Point(287, 85)
        Me.cmbrepair.Name = "cmbrepair"
        Me.cmbrepair.Size = New System.Drawing.Size(56, 21)
        Me.cmbrepair.TabIndex = 11
        '
        'cmbspecification
        '
        Me.cmbspecification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbspecification.FormattingEnabled = True
        Me.cmbspecification.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbspecification.Location = New System.Drawing.Point(287, 54)
        Me.cmbspecification.Name = "cmbspecification"
        Me.cmbspecification.Size = New System.Drawing.Size(56, 21)
        Me.cmbspecification.TabIndex = 10
        '
        'cmbreplacementpart
        '
        Me.cmbreplacementpart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbreplacementpart.FormattingEnabled = True
        Me.cmbreplacementpart.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbreplacementpart.Location = New System.Drawing.Point(287, 29)
        Me.cmbreplacementpart.Name = "cmbreplacementpart"
        Me.cmbreplacementpart.Size = New System.Drawing.Size(56, 21)
        Me.cmbreplacementpart.TabIndex = 9
        '
        'cmbrepairstatus
        '
        Me.cmbrepairstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrepairstatus.FormattingEnabled = True
        Me.cmbrepairstatus.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbrepairstatus.Location = New System.Drawing.Point(121, 227)
        Me.cmbrepairstatus.Name = "cmbrepairstatus"
        Me.cmbrepairstatus.Size = New System.Drawing.Size(56, 21)
        Me.cmbrepairstatus.TabIndex = 8
        '
        'cmbtechnicalremark
        '
        Me.cmbtechnicalremark.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtechnicalremark.FormattingEnabled = True
        Me.cmbtechnicalremark.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbtechnicalremark.Location = New System.Drawing.Point(121, 202)
        Me.cmbtechnicalremark.Name = "cmbtechnicalremark"
        Me.cmbtechnicalremark.Size = New System.Drawing.Size(56, 21)
        Me.cmbtechnicalremark.TabIndex = 7
        '
        'cmbstaff
        '
        Me.cmbstaff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbstaff.FormattingEnabled = True
        Me.cmbstaff.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbstaff.Location = New System.Drawing.Point(121, 177)
        Me.cmbstaff.Name = "cmbstaff"
        Me.cmbstaff.Size = New System.Drawing.Size(56, 21)
        Me.cmbstaff.TabIndex = 6
        '
        'cmbcustomer
        '
        Me.cmbcustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbcustomer.FormattingEnabled = True
        Me.cmbcustomer.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbcustomer.Location = New System.Drawing.Point(121, 152)
        Me.cmbcustomer.Name = "cmbcustomer"
        Me.cmbcustomer.Size = New System.Drawing.Size(56, 21)
        Me.cmbcustomer.TabIndex = 5
        '
        'cmbwtystatus
        '
        Me.cmbwtystatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbwtystatus.FormattingEnabled = True
        Me.cmbwtystatus.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbwtystatus.Location = New System.Drawing.Point(121, 127)
        Me.cmbwtystatus.Name = "cmbwtystatus"
        Me.cmbwtystatus.Size = New System.Drawing.Size(56, 21)
        Me.cmbwtystatus.TabIndex = 4
        '
        'cmbFault
        '
        Me.cmbFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFault.FormattingEnabled = True
        Me.cmbFault.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbFault.Location = New System.Drawing.Point(121, 102)
        Me.cmbFault.Name = "cmbFault"
        Me.cmbFault.Size = New System.Drawing.Size(56, 21)
        Me.cmbFault.TabIndex = 3
        '
        'cmbmodel
        '
        Me.cmbmodel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmodel.FormattingEnabled = True
        Me.cmbmodel.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbmodel.Location = New System.Drawing.Point(121, 77)
        Me.cmbmodel.Name = "cmbmodel"
        Me.cmbmodel.Size = New System.Drawing.Size(56, 21)
        Me.cmbmodel.TabIndex = 2
        '
        'cmbcp
        '
        Me.cmbcp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbcp.FormattingEnabled = True
        Me.cmbcp.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbcp.Location = New System.Drawing.Point(121, 52)
        Me.cmbcp.Name = "cmbcp"
        Me.cmbcp.Size = New System.Drawing.Size(56, 21)
        Me.cmbcp.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(44, 230)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 13)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "Repair Status"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(215, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Reassigned"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(217, 172)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Staff Group"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(216, 200)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 13)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Department"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(253, 228)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Log"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(186, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Replacement Part"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(210, 60)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 13)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Specification"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(235, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 13)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "Repairs"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(229, 116)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 13)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "Business"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(56, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Wty Status"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(64, 155)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Customer"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(86, 180)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Staff"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 205)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Technical Remark"
        '
        'cmbsvctype
        '
        Me.cmbsvctype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsvctype.FormattingEnabled = True
        Me.cmbsvctype.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbsvctype.Location = New System.Drawing.Point(121, 27)
        Me.cmbsvctype.Name = "cmbsvctype"
        Me.cmbsvctype.Size = New System.Drawing.Size(56, 21)
        Me.cmbsvctype.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(60, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SVC Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(94, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "CP"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(79, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Model"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(85, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Fault"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(468, 295)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Cl&ose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(393, 295)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.Location = New System.Drawing.Point(318, 295)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "&Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.Location = New System.Drawing.Point(243, 295)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 1
        Me.btnUpdate.Text = "&Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnCreate
        '
        Me.btnCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreate.Location = New System.Drawing.Point(168, 295)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(75, 23)
        Me.btnCreate.TabIndex = 0
        Me.btnCreate.Text = "&Create"
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'txtUserRecorder
        '
        Me.txtUserRecorder.Location = New System.Drawing.Point(10, 255)
        Me.txtUserRecorder.Name = "txtUserRecorder"
        Me.txtUserRecorder.ReadOnly = True
        Me.txtUserRecorder.Size = New System.Drawing.Size(138, 20)
        Me.txtUserRecorder.TabIndex = 19
        '
        'dateRecorded
        '
        Me.dateRecorded.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateRecorded.Location = New System.Drawing.Point(10, 208)
        Me.dateRecorded.Name = "dateRecorded"
        Me.dateRecorded.Size = New System.Drawing.Size(138, 20)
        Me.dateRecorded.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 238)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "By"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Date"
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
        'frmStaffGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 352)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStaffGroup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Staff Group Management"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.prDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents prDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents prCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents prConnection As System.Data.OleDb.OleDbConnection
    Friend WithEvents prDataSet As System.Data.DataSet
    Friend WithEvents txtUserRecorder As System.Windows.Forms.TextBox
    Friend WithEvents dateRecorded As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbStaffGroupID As System.Windows.Forms.ComboBox
    Friend WithEvents cmbsvctype As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmbrepairstatus As System.Windows.Forms.ComboBox
    Friend WithEvents cmbtechnicalremark As System.Windows.Forms.ComboBox
    Friend WithEvents cmbstaff As System.Windows.Forms.ComboBox
    Friend WithEvents cmbcustomer As System.Windows.Forms.ComboBox
    Friend WithEvents cmbwtystatus As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFault As System.Windows.Forms.ComboBox
    Friend WithEvents cmbmodel As System.Windows.Forms.ComboBox
    Friend WithEvents cmbcp As System.Windows.Forms.ComboBox
    Friend WithEvents cmblog As System.Windows.Forms.ComboBox
    Friend WithEvents cmbdepartment As System.Windows.Forms.ComboBox
    Friend WithEvents cmbstaffgroup As System.Windows.Forms.ComboBox
    Friend WithEvents cmbreassigned As System.Windows.Forms.ComboBox
    Friend WithEvents cmbbusiness As System.Windows.Forms.ComboBox
    Friend WithEvents cmbrepair As System.Windows.Forms.ComboBox
    Friend WithEvents cmbspecification As System.Windows.Forms.ComboBox
    Friend WithEvents cmbreplacementpart As System.Windows.Forms.ComboBox
    Friend WithEvents btnLOV_StaffGroupID As System.Windows.Forms.Button
End Class
