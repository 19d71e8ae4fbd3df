''' <summary>
''' Lets the user drill down through a comma-separated address file, from prefecture to municipality
''' to town area. The constructor reads the whole file once into stBuffer, then lists each distinct
''' value of field 6 in ListBox_pre. Choosing a prefecture rescans stBuffer and fills ListBox_sity
''' with the distinct field-7 values of matching rows. Choosing a municipality rescans it again and
''' fills ListBox_town from field 8. Each selection first clears the lists below it.
''' </summary>
Public Class Form_directory

    ''' <summary>
    ''' Holds the whole file text with every double quote removed; all three list builders re-parse
    ''' it line by line.
    ''' </summary>
    Dim stBuffer As String    ' CSVファイル内容退避

    ''' <summary>コンストラクタ</summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Farst_read()    'CSV読み込み
        ' Must run after Farst_read, because set_prefic parses stBuffer.
        set_prefic()    '都道府県分類
    End Sub

    ''' <summary>初期読み込み：CSV内容を退避</summary>
    ''' <remarks></remarks>
    Public Sub Farst_read()

        'CSVファイル読み込み
        Dim fs As System.IO.StreamReader
        Dim data_path As String

        ' データパスとファイル名を結合
        data_path = System.IO.Directory.GetCurrentDirectory()
        ' The file is looked up in the process's current working directory, so the result depends
        ' on where the program is started; a missing file makes the StreamReader constructor throw
        ' inside the form constructor.
        data_path = System.IO.Path.Combine(data_path, "KEN_ALL.CSV")
        ' ファイル内容を読み込む
        fs = New System.IO.StreamReader( _
                                data_path, _
                                System.Text.Encoding.Default)

        ' ファイル内容を文字列変数に退避
        stBuffer = fs.ReadToEnd()
        ' Stripping quotes lets the plain comma split used later yield bare field values that
        ' compare exactly with list item text.
        stBuffer = Replace(stBuffer, """", "")     ' ダブルクォーテーションを削除

        ' ファイルを閉じる
        fs.Close()
    End Sub

    ''' <summary>都道府県分類</summary>
    ''' <remarks></remarks>
    Private Sub set_prefic()

        '辞書作成（キー：都道府県なので、同じキーは受け付けません。）
        Dim dic_buf As New Dictionary(Of String, String)

        Dim sr As New System.IO.StringReader(stBuffer)     '指定されたデータを文字列で読み書き

        Dim kencode_buf As String   '県コード一時表示
        Dim buf_record() As String  '１レコード一時表示
        Dim buf_text As String      '１レコード一時表示

        '返されるデータがなくなるまで読み込み
        While sr.Peek() > -1
            buf_text = sr.ReadLine()             '1レコードの内容を得る
            buf_record = Split(buf_text, ",")    ',区切りで配列に格納
            ' Any line with fewer than seven comma-separated fields makes this index throw.
            kencode_buf = buf_record(6)
            ' The dictionary works only as a set of keys already seen, so each value is listed
            ' once; the stored values are unused here.
            If dic_buf.ContainsKey(kencode_buf) = False Then
                dic_buf.Add(kencode_buf, "")
            End If
        End While
        sr.Close()      '閉じる

        'リストボックス内容作成
        '辞書のキー（都道府県）を読み込む
        For Each kvp_buf In dic_buf
            ListBox_pre.Items.Add(kvp_buf.Key)      'リストボックス都道府県へセット
        Next
    End Sub

    ''' <summary>市町村分類</summary>
    ''' <remarks></remarks>
    Private Sub set_sity()

        '辞書作成（キー：市町村なので、同じキーは受け付けません。）
        Dim dic_buf As New Dictionary(Of String, String)

        Dim sr As New System.IO.StringReader(stBuffer)     '指定されたデータを文字列で読み書き

        Dim preCode_buf As String
        Dim siCode_buf As String    '市町村一時表示
        Dim buf_record() As String  '１レコード一時表示
        Dim buf_text As String      '１レコード一時表示

        ' The text of the selected prefecture item, compared exactly against field 6 of each row.
        preCode_buf = ListBox_pre.Text      '都道府県を指定

        '返されるデータがなくなるまで読み込み
        While sr.Peek() > -1
            buf_text = sr.ReadLine()             '1レコードの内容を得る
            buf_record = Split(buf_text, ",")    ',区切りで配列に格納
            siCode_buf = buf_record(7)
            If preCode_buf = buf_record(6) Then      '指定した都道府県であれば
                If dic_buf.ContainsKey(siCode_buf) = False Then
                    dic_buf.Add(siCode_buf, "")
                End If
            End If
        End While
        sr.Close()      '閉じる

        'リストボックス内容作成
        '辞書のキー（市町村）を読み込む
        For Each kvp_buf In dic_buf
            ListBox_sity.Items.Add(kvp_buf.Key)      'リストボックス市町村へセット
        Next
    End Sub

    ''' <summary>町域分類</summary>
    ''' <remarks></remarks>
    Private Sub set_town()

        '辞書作成（キー：町域なので、同じキーは受け付けません。）
        Dim dic_buf As New Dictionary(Of String, String)

        Dim sr As New System.IO.StringReader(stBuffer)     '指定されたデータを文字列で読み書き

        Dim preCode_buf As String
        Dim siCode_buf As String    '市町村一時表示
        Dim chyouCode_buf As String       '町域一時表示
        Dim buf_record() As String  '１レコード一時表示
        Dim buf_text As String      '１レコード一時表示

        preCode_buf = ListBox_pre.Text      '都道府県を指定
        siCode_buf = ListBox_sity.Text      '市町村を指定

        '返されるデータがなくなるまで読み込み
        While sr.Peek() > -1
            buf_text = sr.ReadLine()             '1レコードの内容を得る
            buf_record = Split(buf_text, ",")    ',区切りで配列に格納
            chyouCode_buf = buf_record(8)
            If preCode_buf = buf_record(6) And siCode_buf = buf_record(7) Then      '指定した都道府県と市町村であれば
                If dic_buf.ContainsKey(chyouCode_buf) = False Then
                    ' The first matching row wins, and its field 2 and full raw line become the
                    ' display suffix; for example, town "A" with field 2 "123" shows as "A(123)
                    ' " followed by the entire record.
                    dic_buf.Add(chyouCode_buf, "(" & buf_record(2) & ")     " & buf_text)
                End If
            End If
        End While
        sr.Close()      '閉じる

        'リストボックス内容作成
        '辞書のキー（町域）を読み込む
        For Each kvp_buf In dic_buf
            ' Item text joins the key and its stored suffix.
            ListBox_town.Items.Add(kvp_buf.Key & kvp_buf.Value)      'リストボックス町域へセット
        Next
    End Sub

    ''' <summary>都道府県選択時</summary>
    ''' <remarks></remarks>
    Private Sub ListBox_pre_SelectedValueChanged(sender As Object, e As EventArgs) Handles ListBox_pre.SelectedValueChanged
        ' Both lower lists are cleared first, so no municipality or town from the previous
        ' prefecture remains.
        ListBox_sity.Items.Clear()
        ListBox_town.Items.Clear()
        ' Repaints the cleared lists before the full rescan of stBuffer begins.
        Me.Refresh()

        set_sity()
        Me.Refresh()
    End Sub

    ''' <summary>市町村選択時</summary>
    ''' <remarks></remarks>
    Private Sub ListBox_sity_SelectedValueChanged(sender As Object, e As EventArgs) Handles ListBox_sity.SelectedValueChanged
        ListBox_town.Items.Clear()
        Me.Refresh()

        ' Filters on the current selections of both ListBox_pre and ListBox_sity.
        set_town()
        Me.Refresh()
    End Sub

End Class
