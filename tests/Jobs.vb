Imports System.IO

''' <summary>One test for each job the program offers, driven from its start as a user drives it.</summary>
<TestFixture>
Public Class Jobs
    Inherits ProgramTests

    ''' <summary>
    ''' Joins the Text of the named control's direct children with "|", so one Contains check can
    ''' search a panel of many labels at once; grandchildren are not included.
    ''' </summary>
    Private Shared Function Texts(ByVal strName As String) As String
        Return String.Join("|", Ctl(Of Control)(strName).Controls.Cast(Of Control).Select(Function(c) c.Text))
    End Function

    <Test>
    Public Sub Start_ShowsHeaderKeyBarAndTheDefinedLayout()
        ' Start runs the main module's type initializer, shows the form and pumps messages for 300
        ' ms, so the screen has read the settings and the layout by the time the asserts run.
        Start()
        Dim strHeader As String = Texts("CntHP")
        For Each strPart As String In {"商品閲覧", "H5034MT", "Ver 1.0.0", "店舗番号:", "端末番号:", "担当者:", "00001", "山田 太郎"}
            StringAssert.Contains(strPart, strHeader)
        Next
        ' Each button text has a line break between the key and its job, so "F1" & vbCrLf & "終了"
        ' becomes "F1 終了" before the lists are compared.
        Assert.That({"btn01", "btn03", "btn07", "btn10", "btn11", "btn12"}.Select(Function(n) Txt(n).Replace(vbCrLf, " ")),
                    [Is].EqualTo({"F1 終了", "F3 中止", "F7 売価変更", "F10 画像", "F11 実行", "F12 在庫"}))
        ' These positions and parents come from the screen definition file that Reset copies in,
        ' so a change to that file breaks this test.
        Assert.That(Ctl(Of Control)("txt商品名").Parent.Name, [Is].EqualTo("tabメイン"))
        Assert.That(Ctl(Of Control)("txt商品名").Location, [Is].EqualTo(New Point(100, 32)))
        Assert.That(Txt("lbl商品名"), [Is].EqualTo("商品名"))
        Assert.That(Ctl(Of Control)("txt発注点").Parent.Name, [Is].EqualTo("tab発注"))
    End Sub

    <Test>
    Public Sub StaffAtStart_NamesTheStaffAndHidesWhatTheirLevelMayNotSee()
        ' Reset writes "2" into the Xml担当者 element before saving the settings, so the screen
        ' starts as that staff member.
        Reset("Xml担当者", "2")
        Start()
        StringAssert.Contains("鈴木 花子", Texts("CntHP"))
        ' The sales price box stays visible while the cost box is hidden, which shows the hiding
        ' is per item and not the whole page.
        Assert.That(Ctl(Of Control)("txt税込売単価1").Visible, [Is].True)
        Assert.That(Ctl(Of Control)("txt税込原単価1").Visible, [Is].False)
    End Sub

    <Test>
    Public Sub StoreCode_AcceptsAStoreShowsItsNameAndMovesToTheProduct()
        Start()
        ' No focus call comes first: Type posts to whatever holds focus, so this also checks that
        ' the store box has focus at start.
        Type("2")
        Press(Keys.Tab)
        Assert.That(Txt("lbl店舗名"), [Is].EqualTo("駅前店"))
        Assert.That(Focused().Name, [Is].EqualTo("txt商品"))
        ' The dialog timer records the text of every message box that opens, so an empty list
        ' means the entry raised none.
        Assert.That(Messages, [Is].Empty)
    End Sub

    <Test>
    Public Sub ProductLookup_FillsEveryPage()
        Start()
        LookUp("1", "1001")
        Dim dicExpected As New Dictionary(Of String, String) From {
            {"txt商品名", "チョコレート"}, {"lblクラス名", "菓子"}, {"lbl部門名", "食品"}, {"txtメーカー名", "山田製菓"},
            {"lblミックスマッチ名", "よりどり2個200円"}, {"lbl担当者名", "山田 太郎"},
            {"txt仕入先名1", "東京食品卸"}, {"txt仕入先名2", "関東物流"}, {"txt仕入先名3", "中央商事"},
            {"txt仕入単品CD1", "111"}, {"txt仕入単品CD2", "222"}, {"txt仕入単品CD3", "333"},
            {"txt税込売単価1", "216"}, {"txt税抜売単価1", "200"}, {"txt税込原単価1", "129.60"}, {"txt税込売単価2", "210"}, {"txt税抜売単価3", "190"},
            {"txt在庫数", "36"}, {"txt発注点", "12"}, {"txt発注停止日", "2027/01/01"}, {"txt前回発注日", "2026/12/01"},
            {"txt商品名その他", "チョコレート"}, {"lblカラー名", "赤"}, {"lblサイズ名", "M"}, {"lbl季節名", "春"},
            {"lbl単位名", "個"}, {"lbl酒級名", "ビール"}, {"lbl品番区分名1", "定番"}}
        ' Building the actual texts under the same keys makes a failure list every wrong box at
        ' once. The figures match one another: 216 gross against 200 net is 8 percent, and the
        ' stock of 36 is store 1's row in the F12 test.
        Assert.That(dicExpected.Keys.ToDictionary(Function(k) k, Function(k) Txt(k)), [Is].EqualTo(dicExpected))
        Assert.That(Ctl(Of Control)("btn12").Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub SetItemList_ListsTheComponentsWithTotalsAndDifferences()
        Start()
        LookUp("1", "2001")
        Dim grd As DataGridView = Ctl(Of DataGridView)("Mrsセット物一覧")
        ' Product 2001 is a set, and its components fill the grid, one row each.
        Assert.That(grd.RowCount, [Is].EqualTo(4))
        Assert.That({"行", "商品コード", "商品名称", "数量", "原単価", "売単価"}.Select(Function(c) CStr(grd.Rows(0).Cells(c).Value.ToString())),
                    [Is].EqualTo({"1", "1001", "チョコレート", "2.00", "129.60", "216.00"}))
        ' First row: 2 × 129.60 = 259.20 cost and 2 × 216 = 432 sales, a part of 523.20 and 872.
        ' The differences show a minus sign ahead of the currency sign.
        Assert.That({"txt数量計", "txt原価計", "txt売価計", "lbl原価差", "lbl売価差"}.Select(AddressOf Txt),
                    [Is].EqualTo({"6", "\523.20", "\872", "-\124.80", "-\208"}))
    End Sub

    <Test>
    Public Sub PictureOnTheScreen_ShowsTheProductsPictureAndAClickZoomsIt()
        Dim strFolder As String = Pictures.Folder()
        Pictures.Make(Path.Combine(strFolder, "100", "CH1.jpg"))
        Pictures.UseFolder(strFolder)
        Start()
        LookUp("1", "1001")
        Dim pic As PictureBox = Ctl(Of PictureBox)("PicImage")
        Assert.That(pic.Visible AndAlso pic.Image IsNot Nothing, [Is].True)
        Dim strOpened As String = Nothing
        ' The answer is queued before the click because the timer hands each newly visible form to
        ' the next queued action. Closing the form here lets the click return.
        Answer(Sub(f)
                   ' "Is" compares references, so True means the zoomed window shows the same
                   ' Image object, not a copy loaded again.
                   strOpened = f.GetType().Name & ":" & (Ctl(Of PictureBox)("PicImage", f).Image Is pic.Image)
                   f.Close()
               End Sub)
        Pictures.Click(pic)
        Assert.That(strOpened, [Is].EqualTo("FrmH5034MT_画像:True"))
    End Sub

    <Test>
    Public Sub F10_OpensThePictureWindowOfTheProduct()
        Dim strFolder As String = Pictures.Folder()
        Pictures.Make(Path.Combine(strFolder, "c.jpg"))
        ' Points the name row at those keys to the test folder, so the expected location below is
        ' that folder plus "\c.jpg".
        Sql("UPDATE sname SET nm2 = '" & strFolder & "' WHERE main = 999 AND sub = 246")
        Start()
        LookUp("1", "1001")
        Assert.That(Ctl(Of Control)("btn10").Enabled, [Is].True)
        Dim strShown As String = Nothing
        Answer(Sub(f)
                   ' Pumping inside the answer lets the window finish loading before ImageLocation
                   ' is read.
                   Pump()
                   strShown = f.GetType().Name & ":" & Ctl(Of PictureBox)("pbSyohn", f).ImageLocation
                   Press(Keys.F1, f)
               End Sub)
        Press(Keys.F10)
        Assert.That(strShown, [Is].EqualTo("frmH5034MT_DisplayZaiko:" & strFolder & "\c.jpg"))
        ' Only the main form remains, so F1 in the picture window closed it.
        Assert.That(Application.OpenForms.Count, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub F12_ListsTheStockInEveryStoreByStore()
        Start()
        LookUp("1", "1001")
        Dim strRows As String = Nothing
        Answer(Sub(f)
                   Pump()
                   ' Each row becomes its formatted cells joined by commas, with a semicolon
                   ' between rows, so order and formatting are checked together.
                   strRows = String.Join(";", Ctl(Of DataGridView)("dgvZaiko", f).Rows.Cast(Of DataGridViewRow).Select(
                                         Function(r) String.Join(",", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.FormattedValue))))
                   Press(Keys.F1, f)
               End Sub)
        Press(Keys.F12)
        ' Stock is listed in store order with two decimals. Store 1's 36.00 matches the 36 shown
        ' on the main page.
        Assert.That(strRows, [Is].EqualTo("1,本店,36.00;2,駅前店,12.00"))
    End Sub

    <Test>
    Public Sub PriceChange_FillsTheNetPriceAndSavesWithHistorySendRecordMessageAndLog()
        Dim strLog As String = Path.Combine(Dir, "LOG", "H5034MT.log")
        ' Deleting the log first means EndsWith can only match a line written by this run.
        File.Delete(strLog)
        Start()
        LookUp("1", "1001")
        Press(Keys.F7)
        Assert.That(Focused().Name, [Is].EqualTo("txt税込売単価1"))
        ' Type only appends characters, so the box is emptied directly before the new price is
        ' typed.
        Ctl(Of TextBox)("txt税込売単価1").Text = ""
        Type("230")
        Press(Keys.Tab)
        ' With the net box emptied and focus passing through the gross box again, Tab must
        ' recompute it. 230 / 1.08 = 212.96, and 212 is shown, so the fraction is dropped.
        Ctl(Of TextBox)("txt税抜売単価1").Text = ""
        Ctl(Of TextBox)("txt税込売単価1").Focus()
        Press(Keys.Tab)
        Assert.That(Txt("txt税抜売単価1"), [Is].EqualTo("212"))
        ' With the send table renamed, the send-record insert fails, so the first F11 must report
        ' failure. The table is renamed back before the second try.
        Sql("ALTER TABLE sousin RENAME TO sousin_off")
        ' Each F11 asks for confirmation, so a Yes is queued before each press. Without it the
        ' timer would answer Cancel.
        Answer(DialogResult.Yes)
        Press(Keys.F11)
        Assert.That(Txt("lblMsg"), [Is].EqualTo("店舗 : 1　商品 : 1001　を変更登録できませんでした。"))
        Sql("ALTER TABLE sousin_off RENAME TO sousin")
        Answer(DialogResult.Yes)
        Press(Keys.F11)
        Assert.That(Messages, [Is].EqualTo({"変更登録　を実行してもよろしいですか。", "変更登録　を実行してもよろしいですか。"}))
        Assert.That(Scalar("SELECT ukins || '/' || ukin FROM syohn WHERE tenpo = 1 AND cd = 1001"), [Is].EqualTo("230.00/212.00"))
        Assert.That(Scalar("SELECT mode || '/' || tanto || '/' || ukins || '/' || pgmid FROM syohn_rireki"), [Is].EqualTo("2/1/230.00/H5034MT"))
        ' One send row: the failed attempt could not write one, and the second attempt wrote
        ' exactly one.
        Assert.That(Scalar("SELECT count(*) FROM sousin WHERE tenpo = 1 AND cd = 1001"), [Is].EqualTo(1))
        Assert.That(Txt("lblMsg"), [Is].EqualTo("店舗 : 1　商品 : 1001　を変更登録しました。"))
        ' The log pads the store and staff codes to 5 digits and the product code to 14.
        StringAssert.EndsWith("H5034MT,店舗ｺｰﾄﾞ:00001,商品ｺｰﾄﾞ:00000000001001,を商品マスターに変更登録しました。,担当者:00001" & vbCrLf, File.ReadAllText(strLog))
        ' After a successful save the screen is cleared for the next product.
        Assert.That(Txt("txt商品名"), [Is].Empty)
    End Sub

    <Test>
    Public Sub F3_ClearsTheScreenAndGoesBackToTheStore()
        Start()
        LookUp("1", "1001")
        Press(Keys.F3)
        Assert.That({"txt店舗", "lbl店舗名", "txt商品", "txt商品名", "txt税込売単価1"}.Select(AddressOf Txt), Has.All.Empty)
        Assert.That(Focused().Name, [Is].EqualTo("txt店舗"))
    End Sub

    <Test>
    Public Sub HomeLookups_FillTheStoreAndDisplayTheChosenProduct()
        Start()
        Type("1")
        Press(Keys.Tab)
        Answer(Sub(f) Choose(f, "2001"))
        ' Home opens the lookup of the focused box. After F3 focus is back on the store box, so
        ' the second Home opens the store lookup.
        Press(Keys.Home)
        Assert.That({Txt("txt商品"), Txt("txt商品名")}, [Is].EqualTo({"2001", "詰め合わせ"}))
        Press(Keys.F3)
        Answer(Sub(f) Choose(f, "2"))
        Press(Keys.Home)
        Assert.That({Txt("txt店舗"), Txt("lbl店舗名")}, [Is].EqualTo({"2", "駅前店"}))
    End Sub

    ''' <summary>Picks the row whose first cell is strCode in a lookup dialog and presses Enter.</summary>
    Friend Shared Sub Choose(ByVal f As Form, ByVal strCode As String)
        ' The pump lets the list fill first. Single throws unless exactly one row has that code in
        ' its first cell.
        Pump()
        Dim grd As DataGridView = Ctl(Of DataGridView)("dgvList", f)
        grd.CurrentCell = grd.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(0).Value.ToString() = strCode).Cells(0)
        grd.Focus()
        Press(Keys.Enter, f)
    End Sub

    <Test>
    Public Sub F13_OpensTheStaffLookup()
        Start()
        Dim strOpened As String = Nothing
        Answer(Sub(f)
                   Pump()
                   strOpened = f.Text & ":" & Ctl(Of DataGridView)("dgvList", f).RowCount
                   Press(Keys.Escape, f)
               End Sub)
        ' Shift with F1 reaches the second key set, where F1 is the staff lookup. The expected row
        ' count of 2 is the number of staff rows in the test data.
        PressShifted(Keys.F1)
        Assert.That(strOpened, [Is].EqualTo("担当者:2"))
    End Sub

    <Test>
    Public Sub F17_AsksTheSupervisorPasswordAndRefusesAWrongOne()
        Start()
        ' Two answers are queued ahead of the OK for the message box, because the settings screen
        ' opens first, then its password dialog.
        Dim frmSettings As Form() = AnswerSettings("1234")
        Answer(DialogResult.OK)
        PressShifted(Keys.F5)
        Assert.That(frmSettings(0).GetType().Name, [Is].EqualTo("frmH5034MT_設定"))
        Assert.That(Messages, [Is].EqualTo({"パスワードが違います。処理を終了します。"}))
        ' Refusing the password also closes the settings screen.
        Assert.That(frmSettings(0).Visible, [Is].False)
    End Sub

    ''' <summary>The settings screen (in the array once it opens) gets strPassword typed into its password dialog.</summary>
    Friend Shared Function AnswerSettings(ByVal strPassword As String) As Form()
        ' A one-element array lets the lambda store the form where the caller can read it after
        ' the dialog has opened.
        Dim frmSettings(0) As Form
        ' This answer only records the form and leaves it open, so the password dialog can appear
        ' over it.
        Answer(Sub(f) frmSettings(0) = f)
        Answer(Sub(f)
                   ' The password dialog turns its text into a number with Val when it closes, and
                   ' Enter closes it.
                   Type(strPassword, f)
                   Press(Keys.Enter, f)
               End Sub)
        Return frmSettings
    End Function

    <Test>
    Public Sub F1_ClosesAndWritesTheStaffBackToTheSettings()
        Reset("Xml担当者", "2")
        Start()
        Press(Keys.F1)
        Assert.That(Frm.Visible, [Is].False)
        Dim xml As XElement = XElement.Load(SettingsFile)
        ' On closing, the staff code is written back zero-padded to five digits, so "2" becomes
        ' "00002".
        Assert.That({xml.Element("Xml担当者").Value, xml.Element("Xml担当Level").Value, xml.Element("XmlCSV_WRITE_PATHLast").Value},
                    [Is].EqualTo({"00002", "5", "CSV"}))
    End Sub

    <Test>
    Public Sub KeyHandling_ShiftShowsTheSecondKeySetAndPageKeysMoveFocus()
        Start()
        LookUp("1", "1001")
        ' Holding Shift without releasing it shows the second key set. Up restores the first.
        Down(Keys.ShiftKey)
        Assert.That({Txt("btn01"), Txt("btn05")}, [Is].EqualTo({"F1 " & vbCrLf & "担当者", "F5 " & vbCrLf & "設定"}))
        Up(Keys.ShiftKey)
        Assert.That(Txt("btn01"), [Is].EqualTo("F1" & vbCrLf & "終了"))
        Press(Keys.PageDown)
        Assert.That(Focused().Name, [Is].Not.EqualTo("txt商品"))
        Press(Keys.PageUp)
        Assert.That(Focused().Name, [Is].EqualTo("txt商品"))
        Using bmp As New Bitmap(100, 30), g As Graphics = Graphics.FromImage(bmp)
            ' TabCon_Draw is called directly on a bitmap with tab 0 marked selected, so the
            ' drawing can be checked without a screen.
            DirectCast(Frm, H5034MT.mFrmH5034MT).TabCon_Draw(Ctl(Of TabControl)("Tab商品"),
                New DrawItemEventArgs(g, SystemFonts.DefaultFont, New Rectangle(0, 0, 100, 30), 0, DrawItemState.Selected))
            ' The check passes if any pixel is strongly red with little green, meaning the
            ' selected tab is drawn in a reddish colour.
            Assert.That(Enumerable.Range(0, 100).Any(Function(x) Enumerable.Range(0, 30).Any(Function(y) bmp.GetPixel(x, y).R > 150 AndAlso bmp.GetPixel(x, y).G < 100)), [Is].True)
        End Using
    End Sub

End Class
