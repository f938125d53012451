Option Explicit On

''' <summary>
''' 商品選択ダイアログを呼び出すためのラッパーです。
''' </summary>
Public Class clsDia_商品選択
    Private m_Local As STRUCT_LOCAL
    Private Structure STRUCT_LOCAL
        Dim dia商品選択 As Dia_商品選択
        Dim strConnectionString As String           ' 接続文字列
        Dim bln確定 As Boolean
        Dim ds選択商品 As DataSet
    End Structure

    ''' <summary>
    ''' 接続文字列
    ''' </summary>
    ''' <value>文字列を設定します。</value>
    ''' <returns>文字列を返します。</returns>
    Public Property ConnectionString() As String
        Set(ByVal Value As String)
            m_Local.strConnectionString = Value
        End Set

        Get
            Return m_Local.strConnectionString
        End Get
    End Property

    ''' <summary>
    ''' ダイアログで確定されたかを参照します。
    ''' </summary>
    ''' <value>プロパティは設定できません。</value>
    ''' <returns>確定時は True を、それ以外は False を返します。</returns>
    Public ReadOnly Property 確定() As Boolean
        Get
            Return m_Local.bln確定
        End Get
    End Property

    ''' <summary>
    ''' 選択された商品です。
    ''' </summary>
    ''' <value>データセットを設定します。</value>
    ''' <returns>データセットを返します。</returns>
    Public Property ds選択商品() As DataSet
        Set(ByVal Value As DataSet)
            m_Local.ds選択商品 = Value
        End Set

        Get
            Return m_Local.ds選択商品
        End Get
    End Property


    ''' <summary>
    ''' ダイアログを表示します。
    ''' </summary>
    Public Sub ShowDialog()
        With m_Local.dia商品選択


            .ConnectionString = m_Local.strConnectionString
            .ds選択商品 = m_Local.ds選択商品

            .ShowDialog()

            ' This is set after every show, so 確定 reflects only the most recent call.
            m_Local.bln確定 = .確定

            ' Only a confirmed dialog replaces the held dataset; on cancel, the dataset handed
            ' over before showing is kept.
            If .確定 Then
                m_Local.ds選択商品 = .ds選択商品
            End If
        End With

    End Sub

    ''' <summary>
    ''' 商品選択ダイアログを呼び出すためのオブジェクトを構築します。
    ''' </summary>
    ''' <param name="ds">返されたデータセットを保持するオブジェクトです。</param>
    Public Sub New(ByRef ds As System.Data.DataSet)

        ' One dialog instance is created here and reused by every ShowDialog call; Dispose
        ' releases it.
        m_Local.dia商品選択 = New Dia_商品選択

        ' データセットの構造だけ作成しておく
        If ds Is Nothing Then
            ' This schema is built only when ds is Nothing; a dataset passed in is held as it is.
            m_Local.ds選択商品 = New System.Data.DataSet("RetData")
            With m_Local.ds選択商品.Tables.Add("商品")
                .Columns.Add("商品CD", System.Type.GetType("System.Int32"))
                .Columns.Add("商品名", System.Type.GetType("System.String"))
                .Columns.Add("略称", System.Type.GetType("System.String"))
                .Columns.Add("単価", System.Type.GetType("System.Double"))
                .Columns.Add("商品分類", System.Type.GetType("System.Int32"))

            End With
            ' Because ds is ByRef, the caller's variable now refers to this same empty
            ' dataset. After a confirmed ShowDialog, read ds選択商品, since the held reference may
            ' then be replaced.
            ds = m_Local.ds選択商品
        Else
            m_Local.ds選択商品 = ds
        End If
    End Sub

    ''' <summary>
    ''' UIを破棄します。
    ''' <para>表示に使用したダイアログを破棄します。</para>
    ''' </summary>
    Public Sub Dispose()
        m_Local.dia商品選択.Dispose()
    End Sub

End Class
