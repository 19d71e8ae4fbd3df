' Searches two CSV files in the working directory for lines that contain every word in one text
' box and none of the words in another, and lists the matching lines. It can then show or copy the
' postal code, the address or both from the selected line. ButtonEXE_Click normalizes and splits
' both boxes into the form's key arrays, then calls FileOpen_ListAdd once per file, which uses
' those arrays to filter each line. GetZip and GetAddress split the selected list line again by
' commas and pick fields by position, choosing the layout from the field count.
Option Explicit On
''' <summary>
''' Both key arrays are filled by ButtonEXE_Click before each search, and FileOpen_ListAdd reads
''' them, so they must be set before it is called.
''' </summary>
Public Class Form_main
    '検索単語配列（すべて含むものを採用）
    Dim myKeys() As String
    '除外するワードの単語配列（一つでも含むものを除外）
    Dim myDecKeys() As String

    Private Sub Button_END_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_END.Click
        ' アプリケーションを終了する
        End

    End Sub

    Private Sub ButtonEXE_Click(sender As Object, e As EventArgs) Handles ButtonEXE.Click
        Dim strKeyExe As String
        Dim strKey As String
        strKeyExe = TextBox_word.Text
        ' Converting to narrow katakana is the same conversion FileOpen_ListAdd applies to each
        ' file line, so hiragana or full-width input matches the file text however it is written
        ' there.
        strKeyExe = StrConv(strKeyExe, vbNarrow + vbKatakana)
        '何もない場合
        If strKeyExe = "" Then
            Exit Sub
        End If
        ' The list and labels are cleared, and the form repainted, before the file scan so old
        ' matches are not shown while it runs.
        ListBox_FIND.Items.Clear()
        Labelcount2.Text = "　件"
        Label_Zip.Text = ""
        Label_address.Text = ""
        Me.Refresh()
        '全角スペースを半角に統一して分割
        strKey = Replace(strKeyExe, "　", " ")
        strKey = Replace(strKey, " ", ",")
        myKeys = Split(strKey, ",")

        strKeyExe = TextBox_decWord.Text
        strKeyExe = StrConv(strKeyExe, vbNarrow + vbKatakana)
        '全角スペースを半角に統一して分割
        strKey = Replace(strKeyExe, "　", " ")
        strKey = Replace(strKey, " ", ",")
        ' An empty exclusion box yields only empty keys, so nothing is excluded.
        myDecKeys = Split(strKey, ",")

        ' Matches from both files are appended to one list in this order. If a file is missing,
        ' only a message is shown and the other file is still searched.
        FileOpen_ListAdd("KEN_ALL.CSV")
        FileOpen_ListAdd("JIGYOSYO.CSV")
        Labelcount2.Text = ListBox_FIND.Items.Count & "件"
        Me.Refresh()
    End Sub

    Private Sub Button_ZIP_Click(sender As Object, e As EventArgs) Handles Button_ZIP.Click
        '選択していない場合
        If ListBox_FIND.Text = "" Then
            ' The list's Text is empty when nothing is selected, so no field split is attempted.
            Exit Sub
        End If
        Dim zipCode As String
        zipCode = GetZip()
        Clipboard.SetText(zipCode)
    End Sub

    Private Sub Button_ADDRESS_Click(sender As Object, e As EventArgs) Handles Button_ADDRESS.Click
        '選択していない場合
        If ListBox_FIND.Text = "" Then
            Exit Sub
        End If
        Dim Address As String
        Address = GetAddress()
        Clipboard.SetText(Address)
    End Sub
    
    Private Sub Button_ZIPANDADDRES_Click(sender As Object, e As EventArgs) Handles Button_ZIPANDADDRES.Click
        '選択していない場合
        If ListBox_FIND.Text = "" Then
            Exit Sub
        End If
        Dim Address As String
        Dim zipCode As String
        zipCode = GetZip()
        Address = GetAddress()
        ' The code and the address are joined with no separator.
        Clipboard.SetText(zipCode & Address)
    End Sub

    Private Sub Button_dir_Click(sender As Object, e As EventArgs)

    End Sub

    Private Function GetZip()
        Dim ads() As String
        Dim Zip As String
        '見つけたもの
        ads = Split(ListBox_FIND.Text, ",")
        ' Lines with 15 or more fields are read with one column layout and shorter lines with
        ' another. These positions must agree with those in GetAddress.
        If UBound(ads) >= 14 Then
            '郵便番号ファイル用
            Zip = ads(2)
        Else
            '事業所ファイル用
            Zip = ads(7)
        End If
        Zip = Replace(Zip, """", "")
        Return Zip
    End Function

    Private Function GetAddress()
        Dim ads() As String
        Dim Address As String
        '見つけたもの
        ads = Split(ListBox_FIND.Text, ",")
        If UBound(ads) >= 14 Then
            '郵便番号ファイル用
            Address = ads(6) & ads(7) & ads(8)
        Else
            '事業所ファイル用
            Address = ads(3) & ads(4) & ads(5) & ads(6) & ads(2)
        End If
        Address = Replace(Address, """", "")
        Return Address
    End Function

    
    Private Sub FileOpen_ListAdd(myFileName As String)

        Dim dirOpen As String   'Create File Name
        Dim fs As System.IO.StreamReader

        Dim wTokei As String
        Dim bFlgt As Boolean
        dirOpen = System.IO.Directory.GetCurrentDirectory()
        dirOpen = System.IO.Path.Combine(dirOpen, myFileName)
        If System.IO.File.Exists(dirOpen) = True Then
            ' Lines are decoded as Shift_JIS and converted like the keys. Quotation marks are
            ' removed before storing, so the list line that GetZip and GetAddress later split has
            ' no quotes.
            fs = New System.IO.StreamReader(dirOpen, System.Text.Encoding.GetEncoding("shift_jis"))
            ' Peek returns -1 at the end of the stream, so every line is read.
            While (fs.Peek() > -1)
                ' A line starts as accepted and is rejected by the first required key it lacks or
                ' the first exclusion key it contains. Exclusion keys are checked only for lines
                ' that passed the required keys.
                bFlgt = True
                wTokei = StrConv(fs.ReadLine(), vbNarrow + vbKatakana)
                wTokei = Replace(wTokei, """", "")
                'はじめのキーワード（すべて含むこと）
                For Each myKey As String In myKeys
                    If myKey <> "" Then
                        '　一つでも見つからなかったら不採用
                        If InStr(wTokei, myKey) <= 0 Then
                            bFlgt = False
                            Exit For
                        End If
                    End If
                Next
                'はじめのキーワードがすべて該当した場合
                If bFlgt Then
                    '除外キーワード（一つでも含むと除外）
                    For Each myKey As String In myDecKeys
                        If myKey <> "" Then
                            '一つでも見つかると採用外
                            If InStr(wTokei, myKey) > 0 Then
                                bFlgt = False
                                Exit For
                            End If
                        End If

                    Next
                End If
                '　未該当はなかったら
                If bFlgt Then
                    ListBox_FIND.Items.Add(wTokei)
                End If
            End While

            fs.Close()
        Else
            MsgBox(dirOpen & "が見つかりません")
        End If
        Exit Sub

    End Sub

    Private Sub Button_help_Click(sender As Object, e As EventArgs) Handles Button_help.Click
        Form_msgBox.Show()
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        TextBox_word.Text = "東京　ぎんざ"

    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        TextBox_word.Text = ""
    End Sub

    Private Sub ButtonDirectory_Click(sender As Object, e As EventArgs) Handles ButtonDirectory.Click
        Form_directory.Show()
    End Sub

    Private Sub ButtonDec_clear_Click(sender As Object, e As EventArgs) Handles ButtonDec_clear.Click
        TextBox_decWord.Text = ""
    End Sub

    Private Sub ListBox_FIND_Click(sender As Object, e As EventArgs) Handles ListBox_FIND.Click
        '選択していない場合
        If ListBox_FIND.Text = "" Then
            Exit Sub
        End If
        ' The labels use the same field rules as the clipboard buttons.
        Label_Zip.Text = GetZip()
        Label_address.Text = GetAddress()

    End Sub
End Class
