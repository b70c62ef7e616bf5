' Releases the form's shared resources when the form closes. After a start that read its settings,
' the closed handler writes the staff number, staff level and last CSV write path back into the
' settings object and calls the shared end routine. In every case it then closes the main
' connection and sets each global object reference to Nothing. The text boxes are declared
' WithEvents, so Handles clauses in this class can attach to their events.
Partial Class mFrmH5034MT
    Inherits System.Windows.Forms.Form

    Private WithEvents txt顧客販売単価2 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客販売単価1 As NnsTextBox.NnsTextBox
    Private WithEvents txtポイント倍数 As NnsTextBox.NnsTextBox
    Private WithEvents txt値引対象２ As NnsTextBox.NnsTextBox
    Private WithEvents txt値引対象１ As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価3S As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価4S As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価5S As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価6S As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価7S As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価8S As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価9S As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価10S As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価2S As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価1S As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価3 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価4 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価5 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価6 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価7 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価8 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価9 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価10 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価2 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客売価1 As NnsTextBox.NnsTextBox
    Private WithEvents txt在庫数 As NnsTextBox.NnsTextBox
    Private WithEvents txt削除日 As NnsTextBox.NnsTextBox
    Private WithEvents txt最終買上日 As NnsTextBox.NnsTextBox
    Private WithEvents txt登録日 As NnsTextBox.NnsTextBox
    Private WithEvents txt商品 As NnsTextBox.NnsTextBox
    Private WithEvents txt店舗 As NnsTextBox.NnsTextBox
    Private Sub mFrmH5034MT_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' An exception in any step ends the handler silently, and every later step is skipped,
        ' leaving those globals set. The staff number is padded to five digits, e.g. 42 becomes
        ' "00042". Only a start that read all its settings writes them back, so a failed start
        ' leaves the settings file as it was.
        Try
            ' The flag gates both the write-back and the shared end routine. After a failed start,
            ' the handler skips both steps and goes straight to closing the connection and
            ' clearing the references.
            If mblnIni_Get Then
                '---------------------------------------------------------------------------------
                ' 初期設定情報を設定する
                '---------------------------------------------------------------------------------
                gobjCommDB.Xml初期設定.Xml担当者 = glngIni担当者.ToString("00000")
                ' The "0" format gives the plain number with at least one digit and no padding, so
                ' a level of 3 is stored as "3" and 12 as "12".
                gobjCommDB.Xml初期設定.Xml担当Level = gintIni担当Level.ToString("0")
                gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast

                '---------------------------------------------------------------------------------
                ' グローバル変数にNothingを設定してリソースを開放する
                '---------------------------------------------------------------------------------
                gobjCommDB.psb共通終了()
            End If
            ' The connection closes through gobjCommDB, so gobjCommDB is set to Nothing only after
            ' this line. If gobjCommDB is already Nothing here, this line throws and none of the
            ' references below are cleared.
            gobjCommDB.mcnnMate.Close()
            gobjCommDB = Nothing
            gObjBSYOHN = Nothing
            gobj店舗選択 = Nothing
            gobjBumon = Nothing
            gobjMaker = Nothing
            gobjMixmt = Nothing
            gobjSiire = Nothing
            gobjTaxmf = Nothing
            gobjClass = Nothing
            gobjSyohn_h = Nothing
            gobjEoscd = Nothing
            gobjSyohn = Nothing
            gobjSetmf = Nothing
            gobjTENPO = Nothing
            gobjTENPO = Nothing
            gobjTanto = Nothing
            gobjSNAME = Nothing
            gobjSSNAME = Nothing
            ' gFrmMs_Get is cleared last, so any exception in an earlier line leaves it set.
            gFrmMs_Get = Nothing
        Catch ex As Exception
        End Try
    End Sub
End Class
