Imports System.IO

''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
<TestFixture>
Public Class Rules
    Inherits ProgramTests

    ''' <summary>
    ''' Clears and focuses the store box so each code is typed on its own, then tabs out of the box.
    ''' </summary>
    Private Shared Sub EnterStore(ByVal strTenpo As String)
        Ctl(Of Control)("txt店舗").Text = ""
        Ctl(Of Control)("txt店舗").Focus()
        Type(strTenpo)
        Press(Keys.Tab)
    End Sub

    <Test>
    Public Sub StoreCode_RefusesEmptyOutOfRangeAndUnknownCodes()
        Start()
        EnterStore("")
        EnterStore("0")
        EnterStore("100000")
        EnterStore("77")
        ' Four entries give four messages in order: empty means nothing entered, 0 and 100000 lie
        ' just below and just above 1-99999, and 77 is in range but has no store.
        Assert.That(Messages, [Is].EqualTo({"店舗コードが入力されていません。", "入力は 1-99999です。", "入力は 1-99999です。", "店舗コードが存在しません。"}))
        Assert.That(Ctl(Of Control)("txt店舗").Enabled, [Is].True)
        Assert.That(Txt("lbl店舗名"), [Is].Empty)
    End Sub

    <Test>
    Public Sub StoreCode_IsFixedByTheSettingsOtherThan0Or99999()
        ' With store 2 in the settings, the box and the store name are filled in, and focus goes
        ' straight to the product box.
        Reset("Xml処理店舗", "2")
        Start()
        Assert.That({Txt("txt店舗"), Txt("lbl店舗名"), Focused().Name}, [Is].EqualTo({"2", "駅前店", "txt商品"}))
    End Sub

    <Test>
    Public Sub ItemLevel_ShowsAnItemWhenItReachesTheTerminalOrTheStaffLevel()
        Reset("Xml端末Level", "3", "Xml担当者", "2")
        Start()
        Assert.That(Ctl(Of Control)("txt税込原単価1").Visible, [Is].True, "level 3 reaches terminal level 3")
        Finish()
        Reset()
        Dim enc As Text.Encoding = Text.Encoding.GetEncoding("Shift_JIS")
        ' Turns the second field of the 品番 entry from 9 to 0. The edit comes after Finish, so only
        ' the second Start reads it.
        File.WriteAllText(DefinitionFile, File.ReadAllText(DefinitionFile, enc).Replace("<Xml品番>品番,9,", "<Xml品番>品番,0,"), enc)
        Start()
        Assert.That({Ctl(Of Control)("txt品番").Visible, Ctl(Of Control)("lbl品番").Visible}, [Is].EqualTo({False, False}), "level 0 never shows")
    End Sub

    <Test>
    Public Sub UnknownStaff_IsNamedUnregisteredAndTheStaffLookupOpens()
        Reset("Xml担当者", "99")
        Dim strOpened As String = Nothing
        ' Records the title of the form that opens during Start and closes that form, so the test
        ' can check afterwards which lookup opened.
        Answer(Sub(f)
                   strOpened = f.Text
                   f.Close()
               End Sub)
        Start()
        StringAssert.Contains("担当者未登録", String.Join("|", Ctl(Of Control)("CntHP").Controls.Cast(Of Control).Select(Function(c) c.Text)))
        Assert.That(strOpened, [Is].EqualTo("担当者"))
    End Sub

    <Test>
    Public Sub Start_EndsWhenSettingsDatabaseOrSetupFailAndSaysWhenTheDefinitionFails()
        Dim lstSeen As New List(Of String)
        Dim StartAndLook As Action = Sub()
                                         Start()
                                         ' Keeps only the first line of each message, with its
                                         ' trailing CR trimmed. A disposed form is marked as
                                         ' closed, and the staff level is read after Finish, only
                                         ' if the settings file exists.
                                         Dim strSeen As String = String.Join(" / ", Messages.Select(Function(m) m.Split(CChar(vbLf))(0).TrimEnd())) & If(Frm.IsDisposed, " (closed)", "")
                                         Finish()
                                         lstSeen.Add(strSeen & If(File.Exists(SettingsFile), " 担当Level " & Xml.Linq.XElement.Load(SettingsFile).Element("Xml担当Level").Value, ""))
                                     End Sub
        ' Five failing starts follow in turn: no settings file, a database that cannot be reached,
        ' a non-numeric terminal level, store 1 with the tenpo table dropped, and a definition
        ' with only a company entry. The form stays open only in the last case.
        File.Delete(SettingsFile)
        StartAndLook()
        Reset("Xmlオラクル", "Host=localhost;Port=1;Database=none;Username=none;Password=none;Timeout=2")
        StartAndLook()
        Reset("Xml端末Level", "x")
        StartAndLook()
        Reset("Xml処理店舗", "1")
        Sql("DROP TABLE tenpo")
        StartAndLook()
        Reset()
        File.WriteAllText(DefinitionFile, "<XmlData><Xml会社>x</Xml会社></XmlData>")
        StartAndLook()
        Assert.That(lstSeen, [Is].EqualTo({"プログラム開始できませんでした。強制終了します。 (closed)", "データベースに接続できませんでした。強制終了します。 (closed) 担当Level 1",
                                         "プログラム開始できませんでした。強制終了します。 (closed) 担当Level 1", "プログラム開始できませんでした。強制終了します。 (closed) 担当Level 1",
                                         "画面定義ファイルを読み込めませんでした。 担当Level 1"}))
    End Sub

    <Test>
    Public Sub UnknownProduct_SaysSoAndResetsTheScreen()
        Start()
        ' Product 1001 is shown first, so the check covers a filled screen being cleared after
        ' 9999 is not found.
        LookUp("1", "1001")
        Ctl(Of Control)("txt商品").Text = ""
        Type("9999")
        Press(Keys.Enter)
        Assert.That(Messages, [Is].EqualTo({"対象データがありません。"}))
        Assert.That({Txt("txt商品"), Txt("txt商品名"), Txt("txt税込売単価1")}, Has.All.Empty)
    End Sub

    <Test>
    Public Sub SetList_ShowsOnePlaceholderRowAndNoTotalsForAProductWithoutItems()
        Start()
        ' Product 2001 is shown before 1001, which has no set items, so the grid and totals are
        ' checked after a change of product.
        LookUp("1", "2001")
        Ctl(Of Control)("txt商品").Text = ""
        Type("1001")
        Press(Keys.Enter)
        Dim grd As DataGridView = Ctl(Of DataGridView)("Mrsセット物一覧")
        Assert.That({grd.RowCount, grd.Rows(0).Cells("商品コード").Value}, [Is].EqualTo({1, 0}))
        Assert.That({"txt数量計", "txt原価計", "txt売価計", "lbl原価差", "lbl売価差"}.Select(AddressOf Txt), Has.All.Empty)
    End Sub

    ''' <summary>F7, the gross price cleared, the net price typed and left: the gross price that the department's tax gives.</summary>
    Private Shared Function GrossFromNet(ByVal strCd As String, ByVal strNet As String) As String
        Press(Keys.F3)
        LookUp("1", strCd)
        Press(Keys.F7)
        ' The gross price is cleared and left before the net price is typed, so the gross read at
        ' the end is the one worked out from the net.
        Ctl(Of Control)("txt税込売単価1").Text = ""
        Press(Keys.Tab)
        Ctl(Of Control)("txt税抜売単価1").Text = ""
        Type(strNet)
        Press(Keys.Tab)
        Return Txt("txt税込売単価1")
    End Function

    <Test>
    Public Sub TaxRate_FollowsTheChangeDateAndTheDepartmentsRounding()
        Start()
        ' 105 × 1.10 = 115.5 rounds half up to 116. 101 × 1.10 = 111.1 rounds up to 112. 105 ×
        ' 1.08 = 113.4 truncates to 113. With uritax 2, the net 105 is copied unchanged.
        Assert.That(GrossFromNet("1002", "105"), [Is].EqualTo("116"), "10% from a past date, rounded half up")
        Assert.That(GrossFromNet("1003", "101"), [Is].EqualTo("112"), "10%, rounded up")
        Assert.That(GrossFromNet("1004", "105"), [Is].EqualTo("113"), "8% before a future date, truncated")
        Sql("UPDATE syohn SET uritax = 2 WHERE cd = 1004")
        Assert.That(GrossFromNet("1004", "105"), [Is].EqualTo("105"), "tax kind 2 copies the price")
    End Sub

    <Test>
    Public Sub PriceGap_AsksAndEachNoStopsTheSave()
        Start()
        LookUp("1", "1001")
        Press(Keys.F7)
        Ctl(Of Control)("txt税込売単価1").Text = "300"
        ' Answers are queued before each F11 in the order the prompts appear. First the gap prompt
        ' is refused, then the gap is accepted and the save is refused, and ukins is still 216
        ' after both.
        Answer(DialogResult.No)
        Press(Keys.F11)
        Answer(DialogResult.Yes)
        Answer(DialogResult.No)
        Press(Keys.F11)
        Assert.That(Scalar("SELECT ukins FROM syohn WHERE tenpo = 1 AND cd = 1001"), [Is].EqualTo(216))
        ' Accepting both prompts stores gross 300 and net 200. The gap prompt appears on every
        ' attempt, and the save prompt appears only once the gap has been accepted.
        Answer(DialogResult.Yes)
        Answer(DialogResult.Yes)
        Press(Keys.F11)
        Assert.That(Scalar("SELECT ukins || '/' || ukin FROM syohn WHERE tenpo = 1 AND cd = 1001"), [Is].EqualTo("300.00/200.00"))
        Dim strGap As String = "売単価 の税込額 300 と 税抜額 200 の差額が" & vbCrLf & "　　　　　計算値と異なります。" & vbCrLf & "　 このまま実行してもよろしいですか？"
        Assert.That(Messages, [Is].EqualTo({strGap, strGap, "変更登録　を実行してもよろしいですか。", strGap, "変更登録　を実行してもよろしいですか。"}))
    End Sub

    <Test>
    Public Sub UnknownDepartment_StopsTheSave()
        Start()
        LookUp("1", "1005")
        Press(Keys.F7)
        ' Product 1005 is in department 99, which is not in the master, so F11 shows one message
        ' and writes no history row.
        Press(Keys.F11)
        Assert.That(Messages.Single(), [Is].EqualTo("部門 99  はマスターに登録されていません。" & vbCrLf & "                      処理を中止します。"))
        Assert.That(Scalar("SELECT count(*) FROM syohn_rireki"), [Is].EqualTo(0))
    End Sub

    ''' <summary>The product 1001 (maker 100, 品番 CH1) looked up with these pictures in the definition's folder.</summary>
    Private Shared Function ShowPicture(ParamArray strFiles() As String) As PictureBox
        ' A new folder per call is filled with the given files and named in the definition before
        ' Start.
        Dim strFolder As String = Pictures.Folder()
        For Each strFile As String In strFiles
            Pictures.Make(Path.Combine(strFolder, strFile))
        Next
        Pictures.UseFolder(strFolder)
        Start()
        LookUp("1", "1001")
        Return Ctl(Of PictureBox)("PicImage")
    End Function

    <Test>
    Public Sub Picture_FallsBackToTheBmpThenToNON_IMAGEWhichDoesNotZoom()
        Dim lstZoomed As New List(Of Form)
        ' Case one: the product's own BMP exists, and one click opens exactly one zoom form. The
        ' handler below stays registered for the later cases.
        Dim pic As PictureBox = ShowPicture(Path.Combine("100", "CH1.bmp"), "NON_IMAGE.jpg")
        Assert.That(pic.Visible AndAlso pic.Image IsNot Nothing, [Is].True, ".bmp")
        Answer(Sub(f)
                   lstZoomed.Add(f)
                   f.Close()
               End Sub)
        Pictures.Click(pic)
        Assert.That(lstZoomed.Count, [Is].EqualTo(1))
        Finish()
        ' Case two: only NON_IMAGE.jpg exists. It is shown, but a click opens no zoom form, so the
        ' count stays at 1.
        pic = ShowPicture("NON_IMAGE.jpg")
        Assert.That(pic.Visible AndAlso pic.Image IsNot Nothing, [Is].True, "NON_IMAGE.jpg")
        Pictures.Click(pic)
        Assert.That(lstZoomed.Count, [Is].EqualTo(1), "NON_IMAGE.jpg does not zoom")
        Finish()
        ' Case three: there are no files, so the picture box is hidden and the F10 button stays
        ' off.
        Assert.That(ShowPicture().Visible, [Is].False, "no picture at all")
        Assert.That(Ctl(Of Control)("btn10").Enabled, [Is].False, "F10 stays off without the product's picture file")
    End Sub

    <Test>
    Public Sub F17_KeepsTheSettingsScreenForTheSupervisorPassword()
        Start()
        ' The action given to Later notes whether the settings form is visible and presses F1 on
        ' it. The asserts need it to be visible at that moment, hidden afterwards, and no message
        ' shown at all.
        Dim frmSettings As Form() = Jobs.AnswerSettings("9999")
        Dim blnKept As Boolean
        Later(Sub()
                  blnKept = frmSettings(0).Visible
                  Press(Keys.F1, frmSettings(0))
              End Sub)
        PressShifted(Keys.F5)
        Assert.That(blnKept, [Is].True)
        Assert.That(frmSettings(0).Visible, [Is].False)
        Assert.That(Messages, [Is].Empty)
    End Sub

End Class
