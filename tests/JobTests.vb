' One test for each thing a user does with the program, through its Form1 and Form2, against the local PostgreSQL
' database (emptied before each test).
Public Class JobTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with the connection string
    ''' set and an empty table; the string must be set first because Query connects with it.
    ''' </summary>
    Public Sub New()
        DataLayer.ConnectionString = ConfigurationManager.ConnectionStrings("Customers").ConnectionString
        Query("TRUNCATE ""Customers""")
    End Sub

    ' The rows that sql returns, each with its columns joined by "|".
    Private Shared Function Query(sql As String) As List(Of String)
        Dim rows As New List(Of String)
        Using connection As New NpgsqlConnection(DataLayer.ConnectionString)
            connection.Open()
            Using reader = New NpgsqlCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    ' Each value goes through String.Join's ToString, so a boolean column reads
                    ' "True" or "False" and a NULL gives an empty field.
                    rows.Add(String.Join("|", Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader(i))))
                End While
            End Using
        End Using
        Return rows
    End Function

    ' The rows of the Customers table, as "key|company|last name|created is set|version".
    Private Shared Function Saved() As List(Of String)
        ' Ordered by key so the list lines up with the grid's rows; the creation time is reduced
        ' to True or False so expected strings need no clock value.
        Return Query("SELECT ""cust_pk"", ""cust_Company"", ""cust_LastName"", ""cust_Created"" IS NOT NULL, ""cust_Version"" FROM ""Customers"" ORDER BY 1")
    End Function

    Private Shared Function GridRows(main As Form1) As List(Of String)
        ' Reads the same five values from cells 0, 1, 5, 18 and 19 in Saved's order, so both lists
        ' compare directly; this depends on the grid's column order, and the Start test pins the
        ' column count at 20.
        Return main.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|",
            r.Cells(0).Value, r.Cells(1).Value, r.Cells(5).Value, Not IsDBNull(r.Cells(18).Value), r.Cells(19).Value)).ToList()
    End Function

    ' Clicks Add on the Main-Form and, once the Childform is up, hands it to steps, which end by closing it.
    Private Shared Sub AddCustomer(main As Form1, steps As Action(Of Form2))
        Dim failure As Exception = Nothing
        ' The Add click below must not return until the Childform closes, because the Childform is
        ' shown modally; a Windows Forms timer still ticks inside that modal loop, which is how
        ' steps gets to run.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' Stopped at once so steps runs only one time.
                                       timer.Stop()
                                       ' Single fails unless exactly one Form2 is open.
                                       Dim child = Application.OpenForms.OfType(Of Form2)().Single()
                                       Dim closing = False
                                       AddHandler child.FormClosing, Sub() closing = True
                                       Try
                                           steps(child)
                                           ' Steps must close the Childform itself, through its
                                           ' own exit button; if it does not, the test fails here.
                                           If Not closing Then Throw New Exception("the Childform stayed open")
                                       Catch ex As Exception
                                           failure = ex
                                           ' Closing ends the modal loop; without it the Add
                                           ' click, and so the test, would hang.
                                           child.Close()
                                       End Try
                                   End Sub
            timer.Start()
            main.ToolStripButton1.PerformClick()
        End Using
        ' Thrown only after the click has returned, so the failure surfaces in the test rather
        ' than inside the Tick handler.
        If failure IsNot Nothing Then Throw New Exception("in the Childform", failure)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheCustomerGridBoundToTheBusinessObject()
        Using main As New Form1()
            Dim loading = False
            AddHandler main.CustomersBO1.ParentFormLoading, Sub() loading = True
            main.Show()
            ' Show loads the form, and the business object must have raised ParentFormLoading by
            ' then.
            Assert.True(loading)
            Assert.Same(main.BBS1, main.DataGridView1.DataSource)
            Assert.Same(main.CustomersBO1, main.BBS1.BusinessObject)
            Dim columns = main.DataGridView1.Columns.Cast(Of DataGridViewColumn)()
            Assert.Equal(20, columns.Count())
            ' Find matches names case-sensitively, so each column's DataPropertyName must exactly
            ' name a property the binding source exposes for its rows.
            Assert.All(columns, Sub(c) Assert.NotNull(main.BBS1.GetItemProperties(Nothing).Find(c.DataPropertyName, False)))
            ' Empty because the constructor truncated the table; Rows would also hold the grid's
            ' new-row line if user adding were on.
            Assert.Empty(main.DataGridView1.Rows)
        End Using
    End Sub

    <Fact>
    Public Sub AddEditSave_TwoCustomersOneAfterAnother_AreWrittenAndListedWithTheirKeys()
        Using main As New Form1()
            main.Show()
            AddCustomer(main, Sub(child)
                                  ' The Childform works on the Main-Form's own business object,
                                  ' not on one of its own, so its new row shows in the main grid
                                  ' at once.
                                  Assert.Same(main.CustomersBO1, child.CustomersBO1)
                                  Assert.Single(main.DataGridView1.Rows)
                                  child.Textbox1.Text = "Acme"
                                  ' Focus moves to Textbox2, so the check after Save shows that a
                                  ' successful Save puts focus back on Textbox1.
                                  child.ActiveControl = child.Textbox2
                                  child.Textbox2.Text = "Smith"
                                  child.ToolStripButton1.PerformClick()
                                  Assert.Same(child.Textbox1, child.ActiveControl)
                                  ' Both boxes are blank because a successful Save starts the next
                                  ' new row.
                                  Assert.Equal("", child.Textbox1.Text & child.Textbox2.Text)
                                  child.Textbox1.Text = "Globex"
                                  child.Textbox2.Text = "Jones"
                                  child.ToolStripButton1.PerformClick()
                                  ' Exit follows a second Save, which has again started a blank
                                  ' row; the assertions below show that row is dropped.
                                  child.ToolStripButton2.PerformClick()
                              End Sub)
            Dim rows = Saved()
            ' Keys are cut off because TRUNCATE does not reset PostgreSQL sequences, so their
            ' values vary between runs; "Acme|Smith|True|1" means company, last name, creation
            ' time set, and version 1.
            Assert.Equal({"Acme|Smith|True|1", "Globex|Jones|True|1"}, rows.Select(Function(r) r.Substring(r.IndexOf("|"c) + 1)))
            ' The grid must match the database, keys included, so the saved rows received the
            ' database's values.
            Assert.Equal(rows, GridRows(main))
        End Using
    End Sub

    <Fact>
    Public Sub ExitWithoutSaving_RollsTheNewRowBack()
        Using main As New Form1()
            main.Show()
            AddCustomer(main, Sub(child)
                                  child.Textbox1.Text = "Initech"
                                  ' Typing into a bound box alone must already mark the business
                                  ' object as changed.
                                  Assert.True(child.CustomersBO1.IsDirty)
                                  child.ToolStripButton2.PerformClick()
                              End Sub)
            Assert.Empty(Saved())
            Assert.Empty(main.DataGridView1.Rows)
            ' Exit must both discard the row and leave no pending changes in the shared business
            ' object.
            Assert.False(main.CustomersBO1.IsDirty)
        End Using
    End Sub

    <Fact>
    Public Sub Save_RefusedByTheDatabase_KeepsTheTextAndStartsNoNewRow()
        Using main As New Form1()
            main.Show()
            AddCustomer(main, Sub(child)
                                  child.Textbox1.Text = "Acme"
                                  ' This value must make the database refuse the save; the checks
                                  ' after the click show the typed text is kept, no new row
                                  ' starts, and nothing is written.
                                  child.Textbox2.Text = New String("x"c, 51)
                                  child.ToolStripButton1.PerformClick()
                                  Assert.Equal("Acme", child.Textbox1.Text)
                                  Assert.Equal(51, child.Textbox2.Text.Length)
                                  ' Still one row, because a refused Save starts no new row.
                                  Assert.Single(main.DataGridView1.Rows)
                                  Assert.Empty(Saved())
                                  child.ToolStripButton2.PerformClick()
                              End Sub)
            ' The refused row is not written when the Childform exits either.
            Assert.Empty(Saved())
        End Using
    End Sub

    <Fact>
    Public Sub ExitOnTheMainForm_EndsTheProgram()
        Using main As New Form1(), timer As New Timer With {.Interval = 100}
            Dim closing = False, exited = False
            AddHandler main.FormClosing, Sub() closing = True
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       main.ToolStripButton2.PerformClick()
                                       ' FormClosing has to fire during the click itself;
                                       ' otherwise main is closed here so Run returns and the
                                       ' assertion fails instead of hanging.
                                       exited = closing
                                       If Not exited Then main.Close()
                                   End Sub
            timer.Start()
            ' Run pumps messages until main closes; the tick clicks Exit inside that loop.
            Application.Run(main)
            Assert.True(exited)
        End Using
    End Sub
End Class
