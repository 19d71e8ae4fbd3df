Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the forms as a user does, over the sample CSVs copied beside the tests.</summary>
Public Class FormsTests
    Implements IDisposable

    ''' <summary>
    ''' Created fresh for each test, since xUnit builds a new class instance per test method, so no
    ''' state carries between tests through this field.
    ''' </summary>
    Private ReadOnly main As Form_main

    Public Sub New()
        ' Points the working directory at the test output folder, so relative paths the forms open
        ' resolve to the sample CSVs copied there.
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        main = New Form_main()
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Copies the open forms to a list first, because disposing a form removes it from
        ' Application.OpenForms while the loop would still be enumerating it.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Always writes the exclusion box too, so leaving excluded out clears any exclusion left from
    ''' an earlier search.
    ''' </summary>
    Private Sub Search(words As String, Optional excluded As String = "")
        main.TextBox_word.Text = words
        main.TextBox_decWord.Text = excluded
        main.ButtonEXE.PerformClick()
    End Sub

    ''' <summary>Selects a result line and clicks it, as ListBox_FIND_Click expects.</summary>
    Private Sub Pick(index As Integer)
        main.ListBox_FIND.SelectedIndex = index
        ' Setting SelectedIndex does not raise Click, and OnClick is protected, so reflection
        ' calls it; the call dispatches to the list box's override and fires its Click handlers.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.ListBox_FIND, {EventArgs.Empty})
    End Sub

    Private Function OpenForm(Of T As Form)() As T
        ' Single fails the test unless exactly one form of that type is open.
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    <Fact>
    Public Sub Start_makes_the_main_form_with_the_search_prefilled()
        Dim app As New Global.WindowsApplication1.My.MyApplication()
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' OnCreateMainForm and MainForm are not public, so reflection builds the startup form the
        ' way the application would, without running its message loop.
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim form = CType(app.GetType().GetProperty("MainForm", flags).GetValue(app), Form_main)
        Assert.Equal("郵便番号、住所、事業所検索", form.Text)
        Assert.Equal("東京　ぎんざ", form.TextBox_word.Text)
    End Sub

    <Fact>
    Public Sub Search_lists_postal_lines_then_business_lines_with_the_count()
        Search("東京　ぎんざ")
        ' Postal-code lines come first and business lines after, each as its raw CSV text.
        Assert.Equal({"13102,104  ,1040061,ﾄｳｷｮｳﾄ,ﾁｭｳｵｳｸ,ｷﾞﾝｻﾞ,東京都,中央区,銀座,0,0,1,0,0,0",
                      "13102,ｷﾞﾝｻﾞﾕｳﾋﾞﾝｷﾖｸ,銀座郵便局,東京都,中央区,銀座,8丁目20-26,1048799,104  ,銀座,0,0,0"},
                     main.ListBox_FIND.Items.Cast(Of String)())
        Assert.Equal("2件", main.Labelcount2.Text)
    End Sub

    <Fact>
    Public Sub Search_drops_excluded_lines_and_ignores_empty_text()
        Search("東京都 中央区", "ゆうびん")
        Assert.Equal("6件", main.Labelcount2.Text)
        Assert.DoesNotContain(main.ListBox_FIND.Items.Cast(Of String)(), Function(line) line.Contains("郵便局"))
        ' An empty search is ignored, so the previous six results and their count stay in place.
        Search("")
        Assert.Equal("6件", main.Labelcount2.Text)
        Assert.Equal(6, main.ListBox_FIND.Items.Count)
    End Sub

    <Fact>
    Public Sub Picking_a_line_shows_its_code_and_address_for_both_layouts()
        Search("東京　ぎんざ")
        Pick(0)
        Assert.Equal("1040061", main.Label_Zip.Text)
        Assert.Equal("東京都中央区銀座", main.Label_address.Text)
        Pick(1)
        Assert.Equal("1048799", main.Label_Zip.Text)
        Assert.Equal("東京都中央区銀座8丁目20-26銀座郵便局", main.Label_address.Text)
    End Sub

    <Fact>
    Public Sub Copy_postal_code_needs_a_selection()
        Search("東京　ぎんざ")
        ' Seeds the clipboard so the first click can be shown to write nothing while no line is
        ' selected.
        Clipboard.SetText("before")
        main.Button_ZIP.PerformClick()
        Assert.Equal("before", Clipboard.GetText())
        Pick(0)
        main.Button_ZIP.PerformClick()
        Assert.Equal("1040061", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub Copy_address()
        Search("東京　ぎんざ")
        Pick(1)
        main.Button_ADDRESS.PerformClick()
        Assert.Equal("東京都中央区銀座8丁目20-26銀座郵便局", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub Copy_postal_code_and_address()
        Search("東京　ぎんざ")
        Pick(0)
        main.Button_ZIPANDADDRES.PerformClick()
        Assert.Equal("1040061東京都中央区銀座", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub Clear_buttons_empty_their_boxes()
        main.TextBox_decWord.Text = "ゆうびん"
        ' Only the word box is cleared; the exclusion box keeps its text until its own button is
        ' pressed.
        main.ButtonClear.PerformClick()
        Assert.Equal("", main.TextBox_word.Text)
        Assert.Equal("ゆうびん", main.TextBox_decWord.Text)
        main.ButtonDec_clear.PerformClick()
        Assert.Equal("", main.TextBox_decWord.Text)
    End Sub

    <Fact>
    Public Sub About_opens_the_help_window()
        main.Button_help.PerformClick()
        Assert.StartsWith("漢字、ひらがな、数字、郵便番号、事業所で検索できます。", OpenForm(Of Form_msgBox)().Label_msg.Text)
    End Sub

    <Fact>
    Public Sub Tree_lists_prefectures_then_cities_then_towns()
        main.ButtonDirectory.PerformClick()
        Dim tree = OpenForm(Of Form_directory)()
        Assert.Equal({"北海道", "東京都", "大阪府"}, tree.ListBox_pre.Items.Cast(Of String)())
        ' Setting SelectedItem raises SelectedIndexChanged, and the city list is expected to
        ' refill from that selection change alone.
        tree.ListBox_pre.SelectedItem = "東京都"
        Assert.Equal({"千代田区", "中央区"}, tree.ListBox_sity.Items.Cast(Of String)())
        tree.ListBox_sity.SelectedItem = "中央区"
        Assert.Equal(5, tree.ListBox_town.Items.Count)
        ' Each town entry shows the town name, its seven-digit code in parentheses, padding
        ' spaces, then the whole CSV line.
        Assert.Equal("銀座(1040061)     13102,104  ,1040061,ﾄｳｷｮｳﾄ,ﾁｭｳｵｳｸ,ｷﾞﾝｻﾞ,東京都,中央区,銀座,0,0,1,0,0,0", tree.ListBox_town.Items(0))
        tree.ListBox_pre.SelectedItem = "大阪府"
        Assert.Equal({"大阪市北区", "大阪市中央区"}, tree.ListBox_sity.Items.Cast(Of String)())
        ' Changing prefecture empties the town list until a city is picked again.
        Assert.Equal(0, tree.ListBox_town.Items.Count)
    End Sub
End Class
