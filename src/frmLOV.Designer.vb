<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLOV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLOV))
        Me.txtSearchString = New System.Windows.Forms.TextBox()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.prDataSet = New System.Data.DataSet()
        Me.prCommand = New System.Data.OleDb.OleDbCommand()
        Me.prConnection = New System.Data.OleDb.OleDbConnection()
        Me.prDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.dgSearchResult = New System.Windows.Forms.DataGrid()
        Me.lblSearchLabel = New System.Windows.Forms.Label()
        CType(Me.prDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSearchResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSearchString
        '
        Me.txtSearchString.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearchString.Location = New System.Drawing.Point(12, 29)
        Me.txtSearchString.Name = "txtSearchString"
        Me.txtSearchString.Size = New System.Drawing.Size(429, 20)
        Me.txtSearchString.TabIndex = 0
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Location = New System.Drawing.Point(12, 294)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(210, 23)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "&Select"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(230, 294)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(211, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'prDataSet
        '
        Me.prDataSet.DataSetName = "NewDataSet"
        '
        'prCommand
        '
        Me.prCommand.Connection = Me.prConnection
        '
        'prDataAdapter
        '
        Me.prDataAdapter.DeleteCommand = Me.prCommand
        Me.prDataAdapter.InsertCommand = Me.prCommand
        Me.prDataAdapter.SelectCommand = Me.prCommand
        Me.prDataAdapter.UpdateCommand = Me.prCommand
        '
        'dgSearchResult
        '
        Me.dgSearchResult.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSearchResult.DataMember = ""
        Me.dgSearchResult.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgSearchResult.Location = New System.Drawing.Point(12, 56)
        Me.dgSearchResult.Name = "dgSearchResult"
        Me.dgSearchResult.PreferredColumnWidth = 137
        Me.dgSearchResult.RowHeaderWidth = 15
        Me.dgSearchResult.Size = New System.Drawing.Size(429, 232)
        Me.dgSearchResult.TabIndex = 4
        '
        'lblSearchLabel
        '
        Me.lblSearchLabel.Location = New System.Drawing.Point(12, 9)
        Me.lblSearchLabel.Name = "lblSearchLabel"
        Me.lblSearchLabel.Size = New System.Drawing.Size(429, 17)
        Me.lblSearchLabel.TabIndex = 5
        Me.lblSearchLabel.Text = "Search Label"
        '
        'frmLOV
        '
        Me.AcceptButton = Me.btnSelect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(453, 329)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSearchLabel)
        Me.Controls.Add(Me.dgSearchResult)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.txtSearchString)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLOV"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Easy Search"
        CType(Me.prDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSearchResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSearchString As System.Windows.Forms.TextBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents prDataSet As System.Data.DataSet
    Friend WithEvents prCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents prConnection As System.Data.OleDb.OleDbConnection
    Friend WithEvents prDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dgSearchResult As System.Windows.Forms.DataGrid
    Friend WithEvents lblSearchLabel As System.Windows.Forms.Label
End Class
