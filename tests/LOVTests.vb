''' <summary>
''' Drives the list-of-values lookup dialog against the staff table: it sets the shared lookup
''' settings, opens the dialog modally, and checks the rows the grid shows and the ID and name
''' handed back through shared variables. Each test registers its dialog handler with OnDialog
''' before ShowDialog, because ShowDialog blocks until the form closes.
''' </summary>
Public Class LOVTests
    Inherits FormTest

    Private Shared Function ShowLOV() As frmLOV
        myLOV_Table = "tb_Staff"
        myLOV_Fields = "f_StaffID as [Staff ID], f_Name as [Name], f_DepartmentID as [Department ID]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the staff..."
        myLOV_Title = "Staff Search"
        Return New frmLOV
    End Function

    <Fact>
    Public Sub ListsNarrowsAsTypedAndSelectHandsBackTheRow()
        Execute("INSERT INTO tb_Staff VALUES ('T1', 'Tech One', 'p', 1, 'Admin', 'No', '2026-01-01', 'Admin')")
        Dim listed, narrowed As Integer
        OnDialog(Of frmLOV)(Sub(lov)
                                listed = CType(lov.dgSearchResult.DataSource, DataTable).Rows.Count
                                lov.txtSearchString.Text = "One"
                                narrowed = CType(lov.dgSearchResult.DataSource, DataTable).Rows.Count
                                lov.btnSelect.PerformClick()
                            End Sub)

        ShowLOV().ShowDialog()

        ' Two rows are listed, T1 and the existing Admin staff, and typing "One" leaves only Tech
        ' One.
        Assert.Equal(2, listed)
        Assert.Equal(1, narrowed)
        Assert.Equal("T1", myLOV_ID)
        Assert.Equal("Tech One", myLOV_Name)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub CancelHandsBackEmptyStrings()
        ' Seeds a non-empty ID so the test can show that Cancel overwrites it with an empty
        ' string.
        myLOV_ID = "Admin"
        OnDialog(Of frmLOV)(Sub(lov) lov.btnCancel.PerformClick())

        ShowLOV().ShowDialog()

        Assert.Equal("", myLOV_ID)
        Assert.Equal("", myLOV_Name)
    End Sub

End Class
