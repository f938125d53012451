''' <summary>
''' The jobs of the product-selection dialog, shown through clsDia_商品選択 against the SQL Server
''' stand-in of stubs/ (connection string in PELNOTRA_CONNECTION) holding stubs/products.sql.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' Page one is expected to list these ten names in this order; the tests below find codes 101,
    ''' 102 and 103 under buttons 1, 2 and 3.
    ''' </summary>
    Private Shared ReadOnly FIRST_PAGE As String() = {"ブレンドコーヒー", "アメリカンコーヒー", "カフェラテ", "カフェモカ", "紅茶",
                                                      "ミルクティー", "レモンティー", "オレンジジュース", "りんごジュース", "ミックスサンド"}
    ''' <summary>
    ''' The last page fills only three of the ten buttons; there, the tests below find codes 113 and
    ''' 114 under buttons 2 and 3.
    ''' </summary>
    Private Shared ReadOnly SECOND_PAGE As String() = {"ホットドッグ", "チーズケーキ", "本日のケーキ"}

    ''' <summary>
    ''' Shows the wrapper's dialog and runs steps on it once it is open; the steps must close it.
    ''' </summary>
    Private Function Show(ByVal dia As clsDia_商品選択, ByVal steps As Action(Of Dia_商品選択),
                          Optional ByVal strConnectionVariable As String = "PELNOTRA_CONNECTION") As Dia_商品選択

        ' The Idle handler sets this and Show returns it, so callers can still inspect the form
        ' after ShowDialog has closed it.
        Dim shown As Dia_商品選択 = Nothing
        Dim failure As Exception = Nothing
        ' It is declared before the lambda is assigned so that the lambda can remove itself from
        ' Application.Idle.
        Dim onIdle As EventHandler = Nothing
        onIdle = Sub(sender, e)
                     ' Idle can fire before the modal form is visible, so the handler returns and
                     ' waits for a later Idle until it finds one.
                     shown = Application.OpenForms.OfType(Of Dia_商品選択)().FirstOrDefault(Function(f) f.Visible)
                     If shown Is Nothing Then Return
                     ' The handler unhooks itself at once so that steps run only once, even though
                     ' Idle fires again and again while the dialog is open.
                     RemoveHandler Application.Idle, onIdle
                     Dim blnClosed As Boolean = False
                     ' Any close that steps start, whether by a button or a key, sets this flag.
                     Dim onClosing As FormClosingEventHandler = Sub(s, args) blnClosed = True
                     AddHandler shown.FormClosing, onClosing
                     Try
                         steps(shown)
                         ' If steps return with the form still open, ShowDialog would never
                         ' return, so this counts as a failure and the form is closed below.
                         If Not blnClosed Then failure = New Exception("The dialog stayed open.")
                     Catch ex As Exception
                         failure = ex
                     End Try
                     RemoveHandler shown.FormClosing, onClosing
                     ' Closing on failure lets ShowDialog return, so the stored exception can be
                     ' thrown from Show.
                     If failure IsNot Nothing Then shown.Close()
                 End Sub
        AddHandler Application.Idle, onIdle

        ' An unset variable gives Nothing as the connection string; the tests pass
        ' PELNOTRA_CONNECTION_105 to reach a product list of 105 names.
        dia.ConnectionString = Environment.GetEnvironmentVariable(strConnectionVariable)
        dia.ShowDialog()
        ' Exceptions caught inside steps, or the stayed-open failure, come out here once
        ' ShowDialog has returned.
        If failure IsNot Nothing Then Throw failure
        Return shown

    End Function

    Private Shared Function ListedNames(ByVal form As Dia_商品選択) As String()
        Dim buttons As Button() = {form.btn_ITEM01, form.btn_ITEM02, form.btn_ITEM03, form.btn_ITEM04, form.btn_ITEM05,
                                   form.btn_ITEM06, form.btn_ITEM07, form.btn_ITEM08, form.btn_ITEM09, form.btn_ITEM10}
        ' Hidden buttons are empty slots, so the result has one entry per product on the page;
        ' Trim drops padding around the button text.
        Return buttons.Where(Function(b) b.Visible).Select(Function(b) b.Text.Trim()).ToArray()
    End Function

    Private Shared Function ConfirmedCodes(ByVal dia As clsDia_商品選択) As Integer()
        ' It reads through the wrapper, since a confirmed show may replace the held DataSet, and
        ' it keeps the table's row order.
        Return dia.ds選択商品.Tables("商品").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("商品CD"))).ToArray()
    End Function

    ''' <summary>
    ''' Sends a key to the form's own key handling, as the keyboard does with KeyPreview on.
    ''' </summary>
    Private Shared Sub PressKey(ByVal form As Form, ByVal key As Keys)
        ' OnKeyDown is protected, so reflection calls it; this raises KeyDown directly, with no
        ' window message and no dependence on focus.
        GetType(Form).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub New_BuildsEmptyProductTableForNothing_AndKeepsAGivenDataSet()
        Dim ds As DataSet = Nothing
        Dim dia As New clsDia_商品選択(ds)

        ' This is the same object, because the ByRef parameter handed the built DataSet back to
        ' the caller.
        Assert.Same(dia.ds選択商品, ds)
        Assert.Equal("RetData", ds.DataSetName)
        Dim table As DataTable = ds.Tables("商品")
        Assert.Equal({"商品CD", "商品名", "略称", "単価", "商品分類"}, table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
        Assert.Equal({GetType(Integer), GetType(String), GetType(String), GetType(Double), GetType(Integer)},
                     table.Columns.Cast(Of DataColumn)().Select(Function(c) c.DataType))
        Assert.Empty(table.Rows)

        ' A given DataSet is held unchanged: no 商品 table is added, and the ByRef variable still
        ' refers to it.
        Dim given As New DataSet("Given")
        Dim held As DataSet = given
        Dim other As New clsDia_商品選択(held)
        Assert.Same(given, held)
        Assert.Same(given, other.ds選択商品)
        Assert.Empty(given.Tables)
    End Sub

    <Fact>
    Public Sub ShowDialog_ListsFirstTenProductsWithoutDeleted_AndShowsHeldProductSelected()
        Dim ds As DataSet = Nothing
        Dim dia As New clsDia_商品選択(ds)
        ' Code 103 is third on page one, so its button is expected to be Aqua while button 1 stays
        ' Transparent.
        ds.Tables("商品").Rows.Add(103, "カフェラテ", "ラテ", 450, 1)

        Show(dia, Sub(form)
                      Assert.Equal("オーダーする商品を選択して、【オーダー】ボタンをクリックしてください", form.lbl_Message.Text)
                      ' The corner pixel must lie outside the label's rounded region and the
                      ' centre inside it.
                      Assert.False(form.lbl_Message.Region.IsVisible(0, 0))
                      Assert.True(form.lbl_Message.Region.IsVisible(form.lbl_Message.Width \ 2, form.lbl_Message.Height \ 2))

                      Assert.Equal(FIRST_PAGE, ListedNames(form))
                      ' The test name counts this product as deleted, so it must not be listed.
                      Assert.DoesNotContain("ウインナーコーヒー", ListedNames(form))
                      Assert.Equal(Color.Aqua, form.btn_ITEM03.BackColor)
                      Assert.Equal(Color.Transparent, form.btn_ITEM01.BackColor)
                      form.btn_閉じる.PerformClick()
                  End Sub)

        ' More products than the 101 slots that the dialog starts with: all are listed.
        Show(New clsDia_商品選択(Nothing), Sub(form)
                                              Assert.Equal(10, ListedNames(form).Length)
                                              ' Ten clicks move from page 1 to page 11; with 105
                                              ' products, pages 1 to 10 hold 100, so page 11 lists
                                              ' the last five.
                                              For i As Integer = 1 To 10
                                                  form.btn_R1.PerformClick()
                                              Next
                                              Assert.Equal({"商品101", "商品102", "商品103", "商品104", "商品105"}, ListedNames(form))
                                              form.btn_閉じる.PerformClick()
                                          End Sub, "PELNOTRA_CONNECTION_105")
    End Sub

    <Fact>
    Public Sub PageButtons_ShowTheNextAndThePreviousTen()
        Dim dia As New clsDia_商品選択(Nothing)

        Show(dia, Sub(form)
                      ' Quantity is kept per product, not per slot: slot 2 on page two reads 0,
                      ' and back on page one it reads 1 again.
                      form.btn_plus02.PerformClick()
                      form.btn_R1.PerformClick()
                      Assert.Equal(SECOND_PAGE, ListedNames(form))
                      Assert.Equal("0", form.Txt_数量02.Text)
                      form.btn_L1.PerformClick()
                      Assert.Equal(FIRST_PAGE, ListedNames(form))
                      Assert.Equal("1", form.Txt_数量02.Text)
                      form.btn_閉じる.PerformClick()
                  End Sub)
    End Sub

    <Fact>
    Public Sub PageButtons_StayPutAtTheFirstAndTheLastPage()
        Dim dia As New clsDia_商品選択(Nothing)

        Show(dia, Sub(form)
                      ' Whatever step L2 and R2 take, the asserts require clamping: the first page
                      ' after L2, and the second and last page after two R2 clicks.
                      form.btn_L2.PerformClick()
                      Assert.Equal(FIRST_PAGE, ListedNames(form))
                      form.btn_R2.PerformClick()
                      form.btn_R2.PerformClick()
                      Assert.Equal(SECOND_PAGE, ListedNames(form))
                      form.btn_閉じる.PerformClick()
                  End Sub)
    End Sub

    <Fact>
    Public Sub NameButton_SelectsWithQuantityOne_AndDeselects()
        Dim dia As New clsDia_商品選択(Nothing)

        Show(dia, Sub(form)
                      ' A name click selects with quantity 1 and plus raises it to 2, yet Order
                      ' returns a single row, code 102; a second click on button 4 deselects it.
                      form.btn_ITEM02.PerformClick()
                      Assert.Equal("1", form.Txt_数量02.Text)
                      Assert.Equal(Color.Aqua, form.btn_ITEM02.BackColor)
                      form.btn_plus02.PerformClick()
                      Assert.Equal("2", form.Txt_数量02.Text)
                      form.btn_ITEM04.PerformClick()
                      form.btn_ITEM04.PerformClick()
                      Assert.Equal("0", form.Txt_数量04.Text)
                      Assert.Equal(Color.Transparent, form.btn_ITEM04.BackColor)
                      form.btn_Order.PerformClick()
                  End Sub)

        Assert.Equal({102}, ConfirmedCodes(dia))
    End Sub

    <Fact>
    Public Sub PlusAndMinus_ChangeTheQuantity_AndSelectAtOneAndDeselectAtZero()
        Dim dia As New clsDia_商品選択(Nothing)

        Show(dia, Sub(form)
                      ' Plus from 0 selects and minus back to 0 deselects, so 101 is not returned;
                      ' only 113, picked on page two, is.
                      form.btn_plus01.PerformClick()
                      form.btn_plus01.PerformClick()
                      Assert.Equal("2", form.Txt_数量01.Text)
                      Assert.Equal(Color.Aqua, form.btn_ITEM01.BackColor)
                      form.btn_minus01.PerformClick()
                      Assert.Equal("1", form.Txt_数量01.Text)
                      form.btn_minus01.PerformClick()
                      Assert.Equal("0", form.Txt_数量01.Text)
                      Assert.Equal(Color.Transparent, form.btn_ITEM01.BackColor)

                      form.btn_R1.PerformClick()
                      form.btn_plus02.PerformClick()
                      form.btn_Order.PerformClick()
                  End Sub)

        Assert.Equal({113}, ConfirmedCodes(dia))
    End Sub

    <Fact>
    Public Sub Minus_AtZeroStaysZero_AndDeselectsAProductHeldSelected()
        Dim ds As DataSet = Nothing
        Dim dia As New clsDia_商品選択(ds)
        ds.Tables("商品").Rows.Add(103, "カフェラテ", "ラテ", 450, 1)

        Show(dia, Sub(form)
                      ' The held product starts selected; one minus brings it to 0 and clears the
                      ' highlight, so Order returns no rows.
                      form.btn_minus03.PerformClick()
                      Assert.Equal("0", form.Txt_数量03.Text)
                      Assert.Equal(Color.Transparent, form.btn_ITEM03.BackColor)
                      form.btn_Order.PerformClick()
                  End Sub)

        Assert.Empty(ConfirmedCodes(dia))
    End Sub

    <Fact>
    Public Sub F9_RefillsTheProductTableWithEverySelectedProduct()
        Dim dia As New clsDia_商品選択(Nothing)

        Show(dia, Sub(form)
                      ' Selections on both pages are kept and F9 confirms like Order; rows come
                      ' back with database values, such as 単価 400.0 for 101 and 0.0 for 114.
                      form.btn_ITEM01.PerformClick()
                      form.btn_R1.PerformClick()
                      form.btn_ITEM03.PerformClick()
                      PressKey(form, Keys.F9)
                  End Sub)

        Assert.True(dia.確定)
        Dim rows As DataRowCollection = dia.ds選択商品.Tables("商品").Rows
        Assert.Equal(2, rows.Count)
        Assert.Equal(New Object() {101, "ブレンドコーヒー", "ブレンド", 400.0, 1}, rows(0).ItemArray)
        Assert.Equal(New Object() {114, "本日のケーキ", "ケーキ", 0.0, 5}, rows(1).ItemArray)
    End Sub

    <Fact>
    Public Sub Order_ReturnsAProductHeldSelected_AgainFromTheTable()
        Dim ds As DataSet = Nothing
        Dim dia As New clsDia_商品選択(ds)
        ' The held row has blank values; after Order the test reads ds rather than ds選択商品, so it
        ' expects the handed-in DataSet itself to be refilled from the database by code.
        ds.Tables("商品").Rows.Add(108, "", "", 0, 0)

        Show(dia, Sub(form) form.btn_Order.PerformClick())

        Assert.True(dia.確定)
        Assert.Equal(New Object() {108, "レモンティー", "レモン", 450.0, 2}, ds.Tables("商品").Rows(0).ItemArray)
    End Sub

    <Fact>
    Public Sub CloseF12AndEsc_Cancel_AndLeaveTheDataSetAsHandedIn()
        Dim ds As DataSet = Nothing
        Dim dia As New clsDia_商品選択(ds)
        ds.Tables("商品").Rows.Add(103, "カフェラテ", "ラテ", 450, 1)
        ' A confirmed order first sets 確定 to True, so each cancel below must reset it.
        Show(dia, Sub(form) form.btn_Order.PerformClick())
        Assert.True(dia.確定)

        Dim cancels As Action(Of Dia_商品選択)() = {Sub(form) form.btn_閉じる.PerformClick(),
                                                    Sub(form) PressKey(form, Keys.F12),
                                                    Sub(form) PressKey(form, Keys.Escape)}
        For Each cancel As Action(Of Dia_商品選択) In cancels
            Show(dia, Sub(form)
                          ' Selecting 101 before cancelling must not reach the dataset, which
                          ' stays the same object and holds only 103.
                          form.btn_ITEM01.PerformClick()
                          cancel(form)
                      End Sub)

            Assert.False(dia.確定)
            Assert.Same(ds, dia.ds選択商品)
            Assert.Equal({103}, ConfirmedCodes(dia))
        Next
    End Sub

    <Fact>
    Public Sub Dispose_ReleasesTheDialog()
        Dim dia As New clsDia_商品選択(Nothing)
        ' Show returns the form instance, so its state can be checked after Dispose.
        Dim form As Dia_商品選択 = Show(dia, Sub(f) f.btn_閉じる.PerformClick())

        ' Dispose releases the single dialog instance that every show reused.
        dia.Dispose()

        Assert.True(form.IsDisposed)
    End Sub

End Class
