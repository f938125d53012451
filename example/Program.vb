''' <summary>
''' 商品選択ダイアログの例: 接続文字列を引数に取り、確定された商品を表示します。
''' </summary>
Module Program

    Sub Main(ByVal args As String())

        ' Passing Nothing makes the constructor build the empty 商品 table and, through ByRef, set
        ' ds to it.
        Dim ds As DataSet = Nothing
        Dim dia As New clsDia_商品選択(ds)
        ' One argument is required; without it args(0) throws.
        dia.ConnectionString = args(0)

        ' 確定されている間は、選択された商品を表示してダイアログを再表示する
        dia.ShowDialog()
        Do While dia.確定
            For Each row As DataRow In dia.ds選択商品.Tables("商品").Rows
                Console.WriteLine(String.Join(vbTab, row.ItemArray))
            Next
            Console.WriteLine()
            dia.ShowDialog()
        Loop

        dia.Dispose()

    End Sub

End Module
