'The jobs' data paths, against the database test that .ci/run creates from src/Products.sql.
Public Class ProductsTests

    'The program's setting testConnectionString.
    Private Const ConnectionString As String = "Host=localhost;Database=test;Username=postgres;Password=postgres"

    Private Shared Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using connection As New NpgsqlConnection(ConnectionString), command As New NpgsqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            connection.Open()
            Return command.ExecuteScalar()
        End Using
    End Function

    'Makes the stored products these, three values (id, name, count) a row.
    Private Shared Sub Seed(ByVal ParamArray values() As Object)
        Execute("DELETE FROM Products")
        For i As Integer = 0 To values.Length - 1 Step 3
            Execute("INSERT INTO Products VALUES (@p0, @p1, @p2)", values(i), values(i + 1), values(i + 2))
        Next
    End Sub

    'The stored products as "id name count; ...", by id, a NULL name left out.
    Private Shared Function Stored() As String
        Return Execute("SELECT string_agg(concat_ws(' ', ProductID, ProductName, ProductCount), '; ' ORDER BY ProductID) FROM Products")
    End Function

    'Set up as Form1.Designer.vb sets it.
    Private Shared Function Manager(ByVal adapter As ProductsTableAdapter) As TableAdapterManager
        Return New TableAdapterManager() With {.BackupDataSetBeforeUpdate = False, .ProductsTableAdapter = adapter,
            .UpdateOrder = TableAdapterManager.UpdateOrderOption.InsertUpdateDelete}
    End Function

    'Clicks button on Form1 (started on the stored products) with grid row (none if -1) selected,
    'answering the input box with answer (Nothing cancels it) and closing each message box.
    Private Shared Sub ClickOnForm(ByVal button As String, ByVal row As Integer, ByVal answer As String)
        Using form As New Form1(), answerer As New Timer() With {.Interval = 100}
            form.Show()
            Dim grid As DataGridView = form.Controls("ProductsDataGridView")
            grid.ClearSelection()
            If row >= 0 Then grid.Rows(row).Selected = True
            AddHandler answerer.Tick, Sub()
                                          For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                              Dim box As TextBox = dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
                                              If box IsNot Nothing AndAlso answer IsNot Nothing Then
                                                  box.Text = answer
                                                  dialog.AcceptButton.PerformClick()
                                              Else
                                                  dialog.Close()
                                              End If
                                          Next
                                      End Sub
            answerer.Start()
            CType(form.Controls(button), Button).PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub Start_FillListsTheStoredProductsAndReloadsThem()
        Seed(1, "Pen", 10, 2, Nothing, 5)
        Dim data As New testDataSet()
        Dim adapter As New ProductsTableAdapter() With {.ClearBeforeFill = True}
        Assert.Equal(2, adapter.Fill(data.Products))
        Assert.Equal("Pen", data.Products(0).ProductName)
        Assert.True(data.Products(1).IsProductNameNull())

        Execute("DELETE FROM Products WHERE ProductID = 2")
        adapter.Fill(data.Products)
        Assert.Equal(1, data.Products.Count)
    End Sub

    <Fact>
    Public Sub SaveData_WritesInsertsUpdatesAndDeletes()
        Seed(1, "Pen", 10, 2, "Ink", 5, 3, Nothing, 7)
        Dim data As New testDataSet()
        Dim adapter As New ProductsTableAdapter()
        adapter.Fill(data.Products)
        data.Products.AddProductsRow(4, "Cap", 9)
        data.Products.FindByProductID(1).ProductCount = 12
        data.Products.FindByProductID(3).ProductCount = 6
        data.Products.FindByProductID(2).Delete()

        Assert.Equal(4, Manager(adapter).UpdateAll(data))
        Assert.Equal("1 Pen 12; 3 6; 4 Cap 9", Stored())
        Assert.False(data.HasChanges())
    End Sub

    <Fact>
    Public Sub SaveData_WritesNothingWhenARowWasChangedMeanwhile()
        Seed(1, "Pen", 10)
        Dim data As New testDataSet()
        Dim adapter As New ProductsTableAdapter()
        adapter.Fill(data.Products)
        data.Products.AddProductsRow(2, "Ink", 5)
        data.Products.FindByProductID(1).ProductCount = 12
        Execute("UPDATE Products SET ProductCount = 11")

        Assert.Throws(Of DBConcurrencyException)(Function() Manager(adapter).UpdateAll(data))
        Assert.Equal("1 Pen 11", Stored())
        Assert.True(data.HasChanges())
    End Sub

    <Fact>
    Public Sub ValidateByProgram_StoresTheNewCountOnlyWhileTheRowIsUnchanged()
        Seed(1, "Pen", 10)
        Dim adapter As New ProductsTableAdapter()
        Assert.Equal(1, adapter.Update(1, "Pen", 7, 1, "Pen", 10))
        Assert.Equal(0, adapter.Update(1, "Pen", 4, 1, "Pen", 10))
        Assert.Equal("1 Pen 7", Stored())

        'On the form: a cancelled input or no selected row takes nothing; a row without a name gives its
        'items, and one without a count has too few.
        Seed(1, "Pen", 10, 2, Nothing, 5, 3, "Ink", Nothing)
        ClickOnForm("Button1", 0, Nothing)
        ClickOnForm("Button1", -1, "4")
        ClickOnForm("Button1", 1, "4")
        ClickOnForm("Button1", 2, "4")
        Assert.Equal("1 Pen 10; 2 1; 3 Ink", Stored())
    End Sub

    <Fact>
    Public Sub ValidateByDb_TakesItemsOnlyWhileEnoughAreInStock()
        Seed(1, "Pen", 10)
        Dim adapter As New ProductsTableAdapter()
        Assert.Equal(1, adapter.TakeItems(10, 1))
        Assert.Equal(0, adapter.TakeItems(1, 1))
        Assert.Equal("1 Pen 0", Stored())

        'On the form: text that is no number or no selected row takes nothing.
        Seed(1, "Pen", 10)
        ClickOnForm("Button2", 0, "four")
        ClickOnForm("Button2", -1, "4")
        Assert.Equal("1 Pen 10", Stored())
    End Sub
End Class
