' Shows a paged product picker: on load it reads every product not flagged as deleted from
' M_20_商品, ordered by product code, into an in-memory array, and marks as selected those whose
' code already appears in the caller's ds選択商品 table. Ten rows of item, plus, minus and quantity
' controls show a window of that array starting at intStartPos, and the left and right buttons
' move the window by ten. All clicks change only the array, and Set_List redraws the window from
' it, so selections survive paging. The caller must set ConnectionString and ds選択商品 before the
' form loads. After it closes, 確定 tells whether the order button rewrote the 商品 table with the
' selected products.
Option Explicit On

Imports System.Data.SqlClient

Friend Class Dia_商品選択

    ''' <summary>
    ''' Used only in Init_Form, on the message label.
    ''' </summary>
    Dim m_clsICF As New cls_PelnotraCommonFunction

#Region " [ STRUCT ] - STRUCT_LOCAL "

    ''' <summary>
    ''' All dialog state lives in this one value held by the m_Local field, and every change goes
    ''' through m_Local directly so that it lands in the field itself.
    ''' </summary>
    Private Structure STRUCT_LOCAL

        Dim dia商品選択 As Dia_商品選択
        '============================================================================
        'データベース接続文字列
        Dim strConnectionString As String
        '============================================================================
        '商品件数
        Dim int商品件数 As Integer
        ''' <summary>
        ''' Slots 0 to int商品件数 - 1 hold products. Later slots keep default values, including
        ''' blnSelected = False, which btn_Order_Click relies on because it walks the whole array.
        ''' </summary>
        Dim arr商品() As STRUCT_PRODUCTS

        '============================================================================
        '開始配列位置
        Dim intStartPos As Integer

        '============================================================================
        '選択されたかどうか
        Dim bln確定 As Boolean

        '============================================================================
        '返すデータセット
        Dim ds選択商品 As DataSet


        ''' <summary>
        ''' ReDim without Preserve drops any earlier contents, so every slot starts with quantity 0
        ''' and not selected.
        ''' </summary>
        Public Sub initalize()

            ReDim arr商品(LNG_MAX_PRODUCT - 1)

        End Sub

    End Structure

#End Region

#Region " [ CONST ] "

    ''' <summary>
    ''' This is the starting capacity of arr商品, not the page size; Set_Data grows the array when more
    ''' rows come. The page size of 10 is fixed by the ten rows of controls.
    ''' </summary>
    Const LNG_MAX_PRODUCT As Integer = 101

#End Region

#Region " [ STRUCT ] - STRUCT_PRODUCTS"

    Private Structure STRUCT_PRODUCTS
        Dim int商品CD As Integer
        Dim str商品名 As String
        Dim str略称 As String
        Dim dbl単価 As Double
        Dim int商品分類 As Integer
        ''' <summary>
        ''' Quantity chosen with the plus, minus and item buttons. Set_Data never fills it, so it
        ''' starts at 0 even for preselected products.
        ''' </summary>
        Dim int数量 As Integer
        ''' <summary>
        ''' Drives the row highlight and decides which products btn_Order_Click returns. The click
        ''' handlers set it True when the quantity becomes positive and False when it returns to 0.
        ''' </summary>
        Dim blnSelected As Boolean
    End Structure

#End Region

#Region " [ 変数宣言 ] "
    '============================================================================
    'ローカル変数
    Dim m_Local As STRUCT_LOCAL
    ''' <summary>
    ''' Back colour of a selected item button. Set_商品名 writes Color.Transparent directly for
    ''' unselected rows, the same value as normalColor.
    ''' </summary>
    Dim clickColor As Drawing.Color = Color.Aqua
    Dim normalColor As Drawing.Color = Color.Transparent
    '============================================================================

#End Region

#Region " [ Properties ] "
    ''' <summary>
    ''' Set_Data opens this during Load, so it has to be assigned before the form is shown.
    ''' </summary>
    Public Property ConnectionString() As String
        Get
            Return m_Local.strConnectionString
        End Get
        Set(ByVal Value As String)
            m_Local.strConnectionString = Value
        End Set
    End Property
    'ReadOnlyProperties
    Public ReadOnly Property 確定() As Boolean
        Get
            ' True only after btn_Order_Click has rewritten the table. Closing by button, F12 or
            ' Escape leaves it False.
            Return m_Local.bln確定
        End Get
    End Property
    ''' <summary>
    ''' Serves as both input and output. On load, its 商品 table marks products as preselected. On
    ''' order, that table is cleared and refilled with the current selection.
    ''' </summary>
    Public Property ds選択商品() As DataSet
        Get
            Return m_Local.ds選択商品
        End Get
        Set(ByVal Value As DataSet)
            m_Local.ds選択商品 = Value
            ' Assigning Nothing builds an empty dataset with the expected table, so no product
            ' starts selected.
            If m_Local.ds選択商品 Is Nothing Then
                m_Local.ds選択商品 = New DataSet("RetData")
                ' Column order must match the object array that btn_Order_Click adds. A dataset
                ' passed in from outside needs a 商品 table with at least a 商品CD column for
                ' Set_Data's filter.
                With m_Local.ds選択商品.Tables.Add("商品")
                    .Columns.Add("商品CD", System.Type.GetType("System.Int32"))
                    .Columns.Add("商品名", System.Type.GetType("System.String"))
                    .Columns.Add("略称", System.Type.GetType("System.String"))
                    .Columns.Add("単価", System.Type.GetType("System.Double"))
                    .Columns.Add("商品分類", System.Type.GetType("System.Int32"))

                End With

            End If

        End Set
    End Property
#End Region

#Region " [ イベント - KeyDown ] "

    ''' <summary>
    ''' Keyboard shortcuts route through PerformClick, so they behave exactly like the buttons: F9
    ''' orders, and F12 or Escape cancels.
    ''' </summary>
    Private Sub Dia_商品選択_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.F9    'オーダー
                btn_Order.PerformClick()
            Case Keys.F12
                btn_閉じる.PerformClick()
            Case Keys.Escape
                btn_閉じる.PerformClick()
        End Select


    End Sub

#End Region

#Region " [ イベント - Load ] "

    ''' <summary>
    ''' The order is required: Set_Data needs the connection string and the selection table, and
    ''' Set_List(0) needs the filled array to draw the first page.
    ''' </summary>
    Private Sub Dia_商品選択_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Call Init_Form()

        Call Set_Data()

        Call Set_List(0)

    End Sub

#End Region

#Region " [ プロシージャ - Init_Form ] "

    Private Sub Init_Form()

        m_clsICF.SetRegionToLabel(Me.lbl_Message)

        Me.lbl_Message.Text = "オーダーする商品を選択して、【オーダー】ボタンをクリックしてください"

        ' Keeps the dialog above other windows while it is open.
        Me.TopMost = True

    End Sub

#End Region

#Region " [ プロシージャ - Set_Data ] "

    '==============================================================================
    ' プロシージャ - Set_Data
    '★★注意★★
    ' 初処理
    '★★注意★★
    '==============================================================================
    Private Sub Set_Data()

        ' Loads all active products into arr商品 and records which of them the caller already
        ' selected. It runs once, from Load, and resets the array first.
        Dim SQL文 As String = ""
        Dim Command As SqlCommand
        Dim dbcon As SqlConnection
        Dim dataRead As SqlDataReader
        Dim rows As DataRow()

        '▲▲▲▲▲ SQL文作成 ▲▲▲▲▲
        SQL文 &= "SELECT * "
        SQL文 &= " FROM "
        SQL文 &= " M_20_商品 "
        SQL文 &= " WHERE "
        SQL文 &= " 削除済FLG=0 "
        ' This order fixes each product's array index, and so the page and row where it appears.
        SQL文 &= " ORDER BY M_20_商品.商品CD"

        'データベースのオープン

        dbcon = New SqlConnection(m_Local.strConnectionString)

        ' The connection is opened before the Try, so a failure to open propagates out of Load
        ' without reaching the Finally block.
        dbcon.Open()

        Try
            'DBに対するSQLコマンドの作成
            Command = New SqlCommand(SQL文, dbcon)
            dataRead = Command.ExecuteReader()
            Command.Dispose()

            ' Resets the array to 101 fresh slots before counting starts at 0.
            m_Local.initalize()

            m_Local.int商品件数 = 0

            Do While dataRead.Read()

                ' The array doubles when the rows outnumber its slots.
                If m_Local.int商品件数 > m_Local.arr商品.GetUpperBound(0) Then
                    ' For example, when the 102nd row arrives, the count is 101, which exceeds the
                    ' upper bound of 100, so the array is resized to upper bound 202 and holds 203
                    ' slots. The next growth happens at count 203.
                    ReDim Preserve m_Local.arr商品(m_Local.int商品件数 * 2)
                End If

                ' Relies on implicit conversion of the column value to Integer.
                m_Local.arr商品(m_Local.int商品件数).int商品CD = dataRead("商品CD")

                m_Local.arr商品(m_Local.int商品件数).str商品名 = dataRead("商品名").ToString

                m_Local.arr商品(m_Local.int商品件数).str略称 = dataRead("略称").ToString

                ' Val reads the leading number of the text and yields 0 when none is found, so a
                ' missing price or category becomes 0.
                m_Local.arr商品(m_Local.int商品件数).dbl単価 = Val(dataRead("販売単価").ToString)

                m_Local.arr商品(m_Local.int商品件数).int商品分類 = Val(dataRead("商品分類CD1").ToString)

                ' A product counts as preselected when the caller's table holds at least one row
                ' with its code, which is the GetUpperBound > -1 test below.
                rows = m_Local.ds選択商品.Tables("商品").Select("商品CD=" & dataRead("商品CD"))

                If rows.GetUpperBound(0) > -1 Then
                    '選択されている
                    m_Local.arr商品(m_Local.int商品件数).blnSelected = True
                Else
                    m_Local.arr商品(m_Local.int商品件数).blnSelected = False
                End If

                ' After the loop, this count is the number of filled slots, and every paging check
                ' compares against it.
                m_Local.int商品件数 += 1

            Loop

            'データベースのクローズ
            dataRead.Close()
        Finally
            ' The connection is closed even if reading fails partway.
            dbcon.Close()
        End Try

    End Sub

#End Region

#Region " [ プロシージャ - Set_List ] "

    ''' <summary>
    ''' Redraws the ten rows so that they show products from array index int配列START onward, taking
    ''' each row's text, highlight and quantity from arr商品.
    ''' </summary>
    Private Sub Set_List(ByVal int配列START As Integer)

        Dim int As Integer
        Dim btn As Button

        Dim txt As TextBox

        ' These loops first hide every row and reset its quantity text to "0", so a short last
        ' page shows no leftovers from the previous page. Controls are matched by a lower-cased
        ' name prefix.
        For Each btn In pnl_btn_item.Controls

            If btn.Name.ToLower.Substring(0, 8) = "btn_item" Then
                With btn
                    .Visible = False
                    .Text = ""
                End With
            End If

        Next

        For Each btn In pnl_btn_plus.Controls

            If btn.Name.ToLower.Substring(0, 8) = "btn_plus" Then
                With btn
                    .Visible = False
                    .Text = ""
                End With
            End If

        Next

        For Each btn In pnl_btn_minus.Controls

            If btn.Name.ToLower.Substring(0, 9) = "btn_minus" Then
                With btn
                    .Visible = False
                    .Text = ""
                End With
            End If

        Next

        For Each txt In Me.pnl_Txt_数量.Controls

            If txt.Name.ToLower.Substring(0, 6) = "txt_数量" Then
                With txt
                    .Visible = False
                    .Text = "0"
                End With
            End If

        Next

        m_Local.intStartPos = int配列START

        ' The loop can run past ten, but Set_商品名 and Set_数量 ignore rows beyond the tenth. For
        ' example, with 25 products and a start of 20, rows 1 to 5 show products 20 to 24, and the
        ' bounds check skips the rest.
        For int = 0 To m_Local.int商品件数 - 1

            If m_Local.intStartPos + int < m_Local.int商品件数 Then

                Dim int_key As Integer = m_Local.intStartPos + int

                ' Set_商品名 takes a 1-based row number, while Set_数量 takes the 0-based row index,
                ' hence int + 1 here and int below. The leading Space(1) pads the button text.
                Call Set_商品名(int + 1, Space(1) & m_Local.arr商品(int_key).str商品名, m_Local.arr商品(int_key).blnSelected)
                Call Set_数量(int, m_Local.arr商品(int_key).int数量)

            End If

        Next
    End Sub

#End Region

#Region " [ プロシージャ - Set_商品名 ] "

    '==============================================================================
    ' プロシージャ - Set_商品名
    '★★注意★★
    ' 商品名をセット
    '★★注意★★
    '==============================================================================
    Private Sub Set_商品名(ByVal BtnIndex As Integer, ByVal BtnText As String, ByVal Selected As Boolean)

        ' Shows row BtnIndex (1 to 10) with the given text and highlight, and makes its plus,
        ' minus and quantity controls visible. Any other index changes nothing.
        Dim clrColor As Color = Color.Transparent

        If Selected = True Then
            clrColor = clickColor
        End If

        Select Case BtnIndex
            Case 1
                With Me.btn_ITEM01
                    .Text = BtnText
                    .Visible = True
                    .BackColor = clrColor
                End With
                Me.btn_plus01.Visible = True
                Me.btn_minus01.Visible = True
                Me.Txt_数量01.Visible = True
            Case 2
                With Me.btn_ITEM02
                    .Text = BtnText
                    .Visible = True
                    .BackColor = clrColor
                End With
                Me.btn_plus02.Visible = True
                Me.btn_minus02.Visible = True
                Me.Txt_数量02.Visible = True
            Case 3
                With Me.btn_ITEM03
                    .Text = BtnText
                    .Visible = True
                    .BackColor = clrColor
                End With
                Me.btn_plus03.Visible = True
                Me.btn_minus03.Visible = True
                Me.Txt_数量03.Visible = True
            Case 4
                With Me.btn_ITEM04
                    .Text = BtnText
                    .Visible = True
                    .BackColor = clrColor
                End With
                Me.btn_plus04.Visible = True
                Me.btn_minus04.Visible = True
                Me.Txt_数量04.Visible = True
            Case 5
                With Me.btn_ITEM05
                    .Text = BtnText
                    .Visible = True
                    .BackColor = clrColor
                End With
                Me.btn_plus05.Visible = True
                Me.btn_minus05.Visible = True
                Me.Txt_数量05.Visible = True
            Case 6
                With Me.btn_ITEM06
                    .Text = BtnText
                    .Visible = True
                    .BackColor = clrColor
                End With
                Me.btn_plus06.Visible = True
                Me.btn_minus06.Visible = True
                Me.Txt_数量06.Visible = True
            Case 7
                With Me.btn_ITEM07
                    .Text = BtnText
                    .Visible = True
                    .BackColor = clrColor
                End With
                Me.btn_plus07.Visible = True
                Me.btn_minus07.Visible = True
                Me.Txt_数量07.Visible = True
            Case 8
                With Me.btn_ITEM08
                    .Text = BtnText
                    .Visible = True
                    .BackColor = clrColor
                End With
                Me.btn_plus08.Visible = True
                Me.btn_minus08.Visible = True
                Me.Txt_数量08.Visible = True
            Case 9
                With Me.btn_ITEM09
                    .Text = BtnText
                    .Visible = True
                    .BackColor = clrColor
                End With
                Me.btn_plus09.Visible = True
                Me.btn_minus09.Visible = True
                Me.Txt_数量09.Visible = True
            Case 10
                With Me.btn_ITEM10
                    .Text = BtnText
                    .Visible = True
                    .BackColor = clrColor
                End With
                Me.btn_plus10.Visible = True
                Me.btn_minus10.Visible = True
                Me.Txt_数量10.Visible = True

        End Select

    End Sub

#End Region

#Region " [ イベント - btn_閉じる_Click ] "

    Private Sub btn_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_閉じる.Click
        ' Leaves ds選択商品 untouched, so the caller's table keeps whatever it held on entry.
        m_Local.bln確定 = False
        Me.Close()
    End Sub

#End Region

#Region " [ イベント - btn_Order_Click ] "

    Private Sub btn_Order_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Order.Click

        ' Clears the table first, so afterwards it contains only the products selected now, each
        ' with its code, name, short name, price and category. Quantities are not returned.
        With m_Local.ds選択商品.Tables("商品")
            .Rows.Clear()
            Dim 商品 As STRUCT_PRODUCTS

            ' Walks every slot, including unused ones past int商品件数; those are skipped because
            ' their blnSelected is False.
            For Each 商品 In m_Local.arr商品
                If 商品.blnSelected = True Then
                    .Rows.Add(New Object() {商品.int商品CD, _
                                            商品.str商品名, _
                                            商品.str略称, _
                                            商品.dbl単価, _
                                            商品.int商品分類})
                End If
            Next
        End With

        ' Set before closing, so the caller can read 確定 as soon as the dialog returns.
        m_Local.bln確定 = True
        Me.Close()

    End Sub

#End Region

#Region " [ イベント - btn_L_Click ] "

    '==============================================================================
    ' イベント - btn_L_Click
    '★★注意★★
    ' 商品を１０個前にずらす
    '★★注意★★
    '==============================================================================
    Private Sub btn_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_L1.Click, btn_L2.Click

        ' At the first page nothing happens and no redraw takes place. Otherwise the start moves
        ' back ten and is clamped at 0, for example 20 to 10.
        If m_Local.intStartPos > 0 Then
            m_Local.intStartPos -= 10

            If m_Local.intStartPos < 0 Then
                m_Local.intStartPos = 0
            End If

            Call Set_List(m_Local.intStartPos)
        End If

    End Sub

#End Region

#Region " [ イベント - btn_R_Click ]"

    '==============================================================================
    ' イベント - btn_R_Click
    '★★注意★★
    ' 商品を１０個先にずらす
    '★★注意★★
    '==============================================================================
    Private Sub btn_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_R1.Click, btn_R2.Click

        ' The start moves forward only if another product exists past the current page. With 25
        ' products, 10 becomes 20, but 20 stays at 20 because 30 is not below 25. The page is
        ' redrawn either way.
        If m_Local.intStartPos + 10 < m_Local.int商品件数 Then
            m_Local.intStartPos += 10
        End If

        Call Set_List(m_Local.intStartPos)

    End Sub

#End Region

#Region " [ イベント - btn_ITEM_Click ]"

    '==============================================================================
    ' イベント - btn_ITEM_Click
    '★★注意★★
    '★★注意★★
    '==============================================================================
    Private Sub btn_ITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ITEM01.Click, btn_ITEM02.Click, _
                                                                                                    btn_ITEM03.Click, btn_ITEM04.Click, _
                                                                                                    btn_ITEM05.Click, btn_ITEM06.Click, _
                                                                                                    btn_ITEM07.Click, btn_ITEM08.Click, _
                                                                                                    btn_ITEM09.Click, btn_ITEM10.Click

        ' Gets the 0-based row from the two digits after "btn_ITEM". For example, btn_ITEM03 gives
        ' "03", Val gives 3, and int is 2. The product index is intStartPos plus that row.
        Dim int As Integer = Val(CType(sender, Button).Name.Substring(8)) - 1

        ' A click toggles the product. A selected product becomes unselected with quantity 0, and
        ' an unselected one becomes selected with quantity 1. The array, the colour and the
        ' quantity box change together.
        If m_Local.arr商品(m_Local.intStartPos + int).blnSelected = True Then
            CType(sender, Button).BackColor = normalColor
            Dim int_Key As Integer = m_Local.intStartPos + int
            m_Local.arr商品(int_Key).int数量 = 0
            m_Local.arr商品(int_Key).blnSelected = False
            Call Set_数量(int, 0)
        Else
            CType(sender, Button).BackColor = clickColor
            Dim int_Key As Integer = m_Local.intStartPos + int
            m_Local.arr商品(int_Key).int数量 = 1
            m_Local.arr商品(int_Key).blnSelected = True
            Call Set_数量(int, 1)
        End If

    End Sub

#End Region

#Region " [ イベント - btn_plus_Click ]"

    '==============================================================================
    ' イベント - btn_plus_Click
    '★★注意★★
    '★★注意★★
    '==============================================================================
    Private Sub btn_plus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_plus01.Click, btn_plus02.Click, _
                                                                                                    btn_plus03.Click, btn_plus04.Click, _
                                                                                                    btn_plus05.Click, btn_plus06.Click, _
                                                                                                    btn_plus07.Click, btn_plus08.Click, _
                                                                                                    btn_plus09.Click, btn_plus10.Click

        ' "btn_plus" is also eight characters, so Substring(8) again leaves the row digits, for
        ' example btn_plus10 gives row 9.
        Dim int As Integer = Val(CType(sender, Button).Name.Substring(8)) - 1

        ' Raising a quantity from 0 also selects and highlights the product, so one plus click is
        ' equivalent to an item click.
        If m_Local.arr商品(m_Local.intStartPos + int).int数量 = 0 Then
            Call Set_BtnBackColor(int, clickColor)
            m_Local.arr商品(m_Local.intStartPos + int).blnSelected = True

        End If
        m_Local.arr商品(m_Local.intStartPos + int).int数量 += 1
        Call Set_数量(int, m_Local.arr商品(m_Local.intStartPos + int).int数量)


    End Sub

#End Region

#Region " [ イベント - btn_minus_Click ]"

    '==============================================================================
    ' イベント - btn_minus_Click
    '★★注意★★
    '★★注意★★
    '==============================================================================
    Private Sub btn_minus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_minus01.Click, btn_minus02.Click, _
                                                                                                    btn_minus03.Click, btn_minus04.Click, _
                                                                                                    btn_minus05.Click, btn_minus06.Click, _
                                                                                                    btn_minus07.Click, btn_minus08.Click, _
                                                                                                    btn_minus09.Click, btn_minus10.Click

        ' "btn_minus" is nine characters, hence Substring(9) here.
        Dim int As Integer = Val(CType(sender, Button).Name.Substring(9)) - 1

        ' The quantity never goes below 0, and a click at 0 only changes the display state below.
        If m_Local.arr商品(m_Local.intStartPos + int).int数量 > 0 Then

            m_Local.arr商品(m_Local.intStartPos + int).int数量 -= 1

            Call Set_数量(int, m_Local.arr商品(m_Local.intStartPos + int).int数量)

        End If

        ' Reaching 0 unselects the product. A preselected product, which starts at quantity 0, is
        ' therefore unselected by a single minus click.
        If m_Local.arr商品(m_Local.intStartPos + int).int数量 = 0 Then

            Call Set_BtnBackColor(int, normalColor)
            m_Local.arr商品(m_Local.intStartPos + int).blnSelected = False

        End If

    End Sub

#End Region

#Region " [ プロシージャ Set_BtnBackColor"

    '==============================================================================
    ' プロシージャ - Set_BtnBackColor
    '★★注意★★
    '★★注意★★
    '==============================================================================
    Private Sub Set_BtnBackColor(ByVal Index As Integer, ByVal clrColor As Color)
        ' Takes a 0-based row index like Set_数量 and recolours only that item button. Indices
        ' outside 0 to 9 change nothing.
        Select Case Index + 1
            Case 1
                Me.btn_ITEM01.BackColor = clrColor
            Case 2
                Me.btn_ITEM02.BackColor = clrColor
            Case 3
                Me.btn_ITEM03.BackColor = clrColor
            Case 4
                Me.btn_ITEM04.BackColor = clrColor
            Case 5
                Me.btn_ITEM05.BackColor = clrColor
            Case 6
                Me.btn_ITEM06.BackColor = clrColor
            Case 7
                Me.btn_ITEM07.BackColor = clrColor
            Case 8
                Me.btn_ITEM08.BackColor = clrColor
            Case 9
                Me.btn_ITEM09.BackColor = clrColor
            Case 10
                Me.btn_ITEM10.BackColor = clrColor

        End Select
    End Sub

#End Region

#Region " [ プロシージャ Set_数量"

    '==============================================================================
    ' プロシージャ - Set_数量
    '★★注意★★
    '★★注意★★
    '==============================================================================
    Private Sub Set_数量(ByVal Index As Integer, ByVal int数量 As Integer)
        ' Writes the quantity into the box of 0-based row Index. Indices outside 0 to 9 are
        ' ignored, and Set_List relies on this when its loop runs past ten.
        Select Case Index + 1
            Case 1
                Me.Txt_数量01.Text = int数量.ToString
            Case 2
                Me.Txt_数量02.Text = int数量.ToString
            Case 3
                Me.Txt_数量03.Text = int数量.ToString
            Case 4
                Me.Txt_数量04.Text = int数量.ToString
            Case 5
                Me.Txt_数量05.Text = int数量.ToString
            Case 6
                Me.Txt_数量06.Text = int数量.ToString
            Case 7
                Me.Txt_数量07.Text = int数量.ToString
            Case 8
                Me.Txt_数量08.Text = int数量.ToString
            Case 9
                Me.Txt_数量09.Text = int数量.ToString
            Case 10
                Me.Txt_数量10.Text = int数量.ToString

        End Select
    End Sub

#End Region

End Class
