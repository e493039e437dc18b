''' <summary>
''' Tests for Form1 and the generated dataset adapters, run against a PostgreSQL database named by
''' the program's testConnectionString setting. Each test adds its own employees under fresh IDs
''' from NewId. Dispose deletes their workingdays and employees rows afterwards, so tests don't
''' depend on each other's rows. Execute runs parameterized SQL for setup and checks. ShownForm
''' opens a form and processes its messages before the tests read its tree, grid and toolbar.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly employeeIds As New List(Of String)

    ''' <summary>
    ''' Read from this assembly's applicationSettings section as the raw stored XML text. If the
    ''' section or setting is absent, the type initializer fails and every test fails with it.
    ''' </summary>
    Private Shared ReadOnly testConnectionString As String = CType(System.Configuration.ConfigurationManager.GetSection("applicationSettings/WindowsApplication16.My.MySettings"), System.Configuration.ClientSettingsSection).Settings.Get("testConnectionString").Value.ValueXml.InnerText

    ' Mono's settings provider reads the config of the entry assembly, here the test host, so the
    ' program's setting is handed on from the config of this assembly, which is the program's app.config.
    Shared Sub New()
        ' Shared field initializers run before this body, so testConnectionString is already set.
        ' Assigning through the indexer changes only the in-memory value that MySettings.Default
        ' returns.
        Dim settings As System.Configuration.ApplicationSettingsBase = GetType(Form1).Assembly.GetType("WindowsApplication16.My.MySettings").GetProperty("Default").GetValue(Nothing)
        settings("testConnectionString") = testConnectionString
    End Sub

    Private Shared Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using connection As New Npgsql.NpgsqlConnection(testConnectionString)
            Dim command As New Npgsql.NpgsqlCommand(sql, connection)
            For index As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("p" & index, values(index))
            Next
            connection.Open()
            Return command.ExecuteScalar()
        End Using
    End Function

    ' A new employee ID, whose rows Dispose takes out of the database again.
    Private Function NewId() As String
        ' A "t" prefix plus 32 hex digits, so runs don't collide. The ID is recorded before any
        ' insert, so Dispose still removes rows if a later insert fails.
        Dim id As String = "t" & Guid.NewGuid().ToString("N")
        employeeIds.Add(id)
        Return id
    End Function

    Private Function AddEmployee(ByVal name As String, ByVal ParamArray workingDays() As String) As String
        Dim id As String = NewId()
        ' The employee row goes in first, then one workingdays row per day. With no days, only the
        ' employee row is written.
        Execute("INSERT INTO employees (ID, Name) VALUES (@p0, @p1)", id, name)
        For Each workingDay As String In workingDays
            Execute("INSERT INTO workingdays (ID, WorkingDay) VALUES (@p0, @p1)", id, workingDay)
        Next
        Return id
    End Function

    Private Shared Function WorkingDaysInDatabase(ByVal id As String) As String
        ' Days are joined in alphabetical order, so a check doesn't depend on insertion order;
        ' Thursday and Sunday give "Sunday,Thursday".
        Return Execute("SELECT string_agg(WorkingDay, ',' ORDER BY WorkingDay) FROM workingdays WHERE ID = @p0", id).ToString()
    End Function

    Private Shared Function ShownForm() As Form1
        Dim form As New Form1
        form.Show()
        ' Lets queued window messages run before the tests inspect the controls.
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function GridWorkingDays(ByVal grid As DataGridView) As String
        Dim days As New List(Of String)
        ' The cast fails unless the grid is bound to a DataView. Entries are "ID:WorkingDay" and
        ' are sorted, so row order in the view doesn't matter.
        For Each row As DataRowView In CType(grid.DataSource, DataView)
            days.Add(row("ID") & ":" & row("WorkingDay"))
        Next
        days.Sort()
        Return String.Join(",", days)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' For each ID, working days are removed before the employee. An ID that was never inserted
        ' just deletes nothing.
        For Each id As String In employeeIds
            Execute("DELETE FROM workingdays WHERE ID = @p0", id)
            Execute("DELETE FROM employees WHERE ID = @p0", id)
        Next
    End Sub

    <Fact>
    Public Sub StartOpensForm1AsMainWindow()
        Dim nonPublic As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' Passing True permits a non-public constructor. OnCreateMainForm and MainForm are
        ' protected, so they are reached by reflection without starting the application.
        Dim application As Object = Activator.CreateInstance(GetType(Form1).Assembly.GetType("WindowsApplication16.My.MyApplication"), True)
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", nonPublic).Invoke(application, Nothing)
        Assert.IsType(Of Form1)(GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", nonPublic).GetValue(application))
    End Sub

    <Fact>
    Public Sub LoadListsEachEmployeeUnderTheExpandedRoot()
        Dim id As String = AddEmployee("Ann Lee", "Monday")
        Using form As Form1 = ShownForm()
            Dim root As TreeNode = CType(form.Controls("TreeView1"), TreeView).Nodes(0)
            ' count(*) covers the whole table, so the root must hold one node for every employee,
            ' including rows not made by this test. Nodes are looked up by ID as their key.
            Assert.Equal(CInt(Execute("SELECT count(*) FROM employees")), root.Nodes.Count)
            Assert.Equal("Ann Lee", root.Nodes(id).Text)
            Assert.True(root.IsExpanded)
        End Using
    End Sub

    <Fact>
    Public Sub SelectShowsOnlyThatEmployeesWorkingDays()
        Dim id As String = AddEmployee("Ann Lee", "Monday", "Tuesday")
        AddEmployee("Bo Kim", "Friday")
        Using form As Form1 = ShownForm()
            Dim tree As TreeView = CType(form.Controls("TreeView1"), TreeView)
            Dim grid As DataGridView = CType(form.Controls("DGV"), DataGridView)
            ' Selecting Ann's node must leave Bo's Friday out of the grid; selecting the root must
            ' unbind it.
            tree.SelectedNode = tree.Nodes(0).Nodes(id)
            Assert.Equal(id & ":Monday," & id & ":Tuesday", GridWorkingDays(grid))
            tree.SelectedNode = tree.Nodes(0)
            Assert.Null(grid.DataSource)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateAllWritesAllOrNothingAndKeepsTheChangesOnFailure()
        Dim id As String = AddEmployee("Ann Lee")
        Dim otherId As String = NewId()
        Dim manager As New testDataSetTableAdapters.TableAdapterManager With {.employeesTableAdapter = New testDataSetTableAdapters.employeesTableAdapter, .workingdaysTableAdapter = New testDataSetTableAdapters.workingdaysTableAdapter}
        Dim data As New testDataSet
        Assert.Throws(Of ArgumentNullException)(Sub() manager.UpdateAll(Nothing))
        ' A dataset with no changes writes zero rows.
        Assert.Equal(0, manager.UpdateAll(data))

        data.employees.AddemployeesRow(otherId, "Bo Kim")
        data.workingdays.AddworkingdaysRow(otherId, "Monday")
        ' Reusing an existing ID makes the insert fail in the database.
        Dim duplicate As testDataSet.employeesRow = data.employees.AddemployeesRow(id, "Ann Again")
        Assert.Throws(Of Npgsql.PostgresException)(Sub() manager.UpdateAll(data))
        ' Bo's row, queued before the failing one, is absent, so the failed call wrote nothing.
        ' count(*) returns a Long, hence 0L.
        Assert.Equal(0L, Execute("SELECT count(*) FROM employees WHERE ID = @p0", otherId))
        Dim pending As testDataSet = data.GetChanges()
        ' Both employee rows and the one working day remain pending after the failure.
        Assert.Equal(3, pending.employees.Count + pending.workingdays.Count)

        ' Deleting a row that was only added drops it, so the retry writes Bo's two rows.
        duplicate.Delete()
        Assert.Equal(2, manager.UpdateAll(data))
        Assert.Equal("Monday", WorkingDaysInDatabase(otherId))
        Assert.False(data.HasChanges())
    End Sub

    <Fact>
    Public Sub SaveWritesTheGridsChangesToTheDatabase()
        Dim id As String = AddEmployee("Ann Lee", "Monday", "Tuesday")
        Using form As Form1 = ShownForm()
            Dim tree As TreeView = CType(form.Controls("TreeView1"), TreeView)
            Dim grid As DataGridView = CType(form.Controls("DGV"), DataGridView)
            Dim save As ToolStripItem = CType(form.Controls("EmployeesBindingNavigator"), ToolStrip).Items("EmployeesBindingNavigatorSaveItem")
            tree.SelectedNode = tree.Nodes(0)
            save.PerformClick()
            tree.SelectedNode = tree.Nodes(0).Nodes(id)
            Dim view As DataView = grid.DataSource
            ' With Monday and Tuesday loaded, deleting index 1 and changing row 0 to Thursday
            ' should leave, with the added Sunday, Sunday and Thursday.
            view(1).Delete()
            Dim added As DataRowView = view.AddNew()
            added("ID") = id
            added("WorkingDay") = "Sunday"
            added.EndEdit()
            grid.CurrentCell = grid.Rows(0).Cells(1)
            grid.BeginEdit(True)
            ' The cell edit is still uncommitted here, so the save click itself must carry it to
            ' the database.
            grid.EditingControl.Text = "Thursday"
            save.PerformClick()
            Assert.Equal("Sunday,Thursday", WorkingDaysInDatabase(id))
        End Using
    End Sub
End Class
