''' <summary>
''' Loads employees and working days into the dataset, adds each employee under the tree's first
''' node keyed by ID, and on selection filters the grid to that employee's working days. Saving
''' commits pending edits, then writes all tables back.
''' </summary>
Public Class Form1

    Private Sub EmployeesBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeesBindingNavigatorSaveItem.Click
        Me.Validate()
        Me.DGV.EndEdit()
        ' The grid may be bound to a DataView rather than EmployeesBindingSource, so its own
        ' binding context must commit the edited row.
        If Me.DGV.DataSource IsNot Nothing Then Me.BindingContext(Me.DGV.DataSource).EndCurrentEdit()
        Me.EmployeesBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.TestDataSet)

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WorkingDaysTableAdapter.Fill(TestDataSet.workingdays)
        Me.EmployeesTableAdapter.Fill(TestDataSet.employees)

        For employee As Integer = 0 To TestDataSet.employees.Count - 1
            ' Column 0 becomes the node key that the ID filter later matches. Column 1 becomes the
            ' visible text.
            Dim employeeID As String = TestDataSet.employees.Rows(employee).Item(0)
            Dim employeeName As String = TestDataSet.employees.Rows(employee).Item(1)
            TreeView1.Nodes(0).Nodes.Add(employeeID, employeeName)
        Next

        TreeView1.ExpandAll()

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If TreeView1.SelectedNode Is Nothing Then
            DGV.DataSource = Nothing
        Else
            ' Selecting the root node clears the grid.
            If TreeView1.SelectedNode.Name = "root" Then
                DGV.DataSource = Nothing
            Else
                Dim treeViewId As String = TreeView1.SelectedNode.Name
                ' Builds a row filter from the node key, e.g. key 7 gives "ID='7'", so the grid
                ' shows only that employee's working days.
                DGV.DataSource = New DataView(TestDataSet.workingdays, "ID='" & treeViewId & "'", "", DataViewRowState.CurrentRows)
            End If
        End If
    End Sub
End Class
