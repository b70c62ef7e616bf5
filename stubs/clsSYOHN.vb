' Replacement for the maker's product master class (clsSYOHN): the product row with its stock,
' the other lookups on it, and the price update with its history and send record.
Imports System.Reflection
Imports clsCommDB
Imports Oracle.DataAccess.Client

Namespace clsSYOHN

    Public Class mclsSYOHN
        Inherits mclsMaster

        ''' <summary>One product; each field is the column named by the field without its type prefix.</summary>
        Public Structure Data
            Dim mintKAISYA As Integer
            Dim mintTENPO As Integer
            Dim mlngCD As Long
            Dim mintSETDATE As Integer
            Dim mintUDATE As Integer
            Dim mintDELDATE As Integer
            Dim mlngSCD As Long
            Dim mstrNM As String
            Dim mstrKANA As String
            Dim mstrKIKAKU As String
            Dim mintCLASS As Integer
            Dim mintBUMON As Integer
            Dim mintMAKER As Integer
            Dim mdecTEIKA As Decimal
            Dim mdecIDKIN As Decimal
            Dim mintURITAX As Integer
            Dim mintSIRTAX As Integer
            Dim mintITAK As Integer
            Dim mintSETKUB As Integer
            Dim mintMIX As Integer
            Dim mintTANABAN As Integer
            Dim mintSYUKYU As Integer
            Dim mdecDOSUU As Decimal
            Dim mdecYOURYOU As Decimal
            Dim mdecIRISUU As Decimal
            Dim mintTANI As Integer
            Dim mlngTANTO As Long
            Dim mintREPOT As Integer
            Dim mintSIIRE As Integer
            Dim mdecUKINS As Decimal
            Dim mdecUKIN As Decimal
            Dim mdecDKINS As Decimal
            Dim mdecDKIN As Decimal
            Dim mdecTUKINS As Decimal
            Dim mdecTUKIN As Decimal
            Dim mdecTDKINS As Decimal
            Dim mdecTDKIN As Decimal
            Dim mintSIIRE1 As Integer
            Dim mdecUKINS1 As Decimal
            Dim mdecUKIN1 As Decimal
            Dim mdecDKINS1 As Decimal
            Dim mdecDKIN1 As Decimal
            Dim mintSIIRE2 As Integer
            Dim mdecUKINS2 As Decimal
            Dim mdecUKIN2 As Decimal
            Dim mdecDKINS2 As Decimal
            Dim mdecDKIN2 As Decimal
            Dim mdecZKOSU As Decimal
            Dim mstrHINBAN As String
            Dim mstrCOLOR As String
            Dim mstrSSIZE As String
            Dim mintCOLONO As Integer
            Dim mintSIZENO As Integer
            Dim mintKISETU As Integer
            Dim mintGENKA As Integer
            Dim mintPRES As Integer
            Dim mintNKUBN1 As Integer
            Dim mintNKUBN2 As Integer
            Dim mintPBAISU As Integer
            Dim mintKIKAKCD1 As Integer
            Dim mintKIKAKCD2 As Integer
            Dim mintKIKAKCD3 As Integer
            Dim mintKIKAKCD4 As Integer
            Dim mintKIKAKCD5 As Integer
            Dim mintKIKAKCD6 As Integer
            Dim mdecKUKIN1 As Decimal
            Dim mdecKUKIN2 As Decimal
            Dim mdecKUKIN3 As Decimal
            Dim mintHINKUBN1 As Integer
            Dim mintHINKUBN2 As Integer
            Dim mstrOPEN1 As String
            Dim mintSSDATE As Integer
            Dim mintESDATE As Integer
            Dim mintKINKYU As Integer
            Dim mintKDATE As Integer
            Dim mdecHUkin1 As Decimal
            Dim mdecHUkin2 As Decimal
            Dim mdecHUkin3 As Decimal
            Dim mdecHUkin4 As Decimal
            Dim mdecHUkin5 As Decimal
            Dim mdecHUkin6 As Decimal
            Dim mdecHUkin7 As Decimal
            Dim mdecHUkin8 As Decimal
            Dim mdecHUkin9 As Decimal
            Dim mdecHUkin10 As Decimal
            Dim mdecHUkin1S As Decimal
            Dim mdecHUkin2S As Decimal
            Dim mdecHUkin3S As Decimal
            Dim mdecHUkin4S As Decimal
            Dim mdecHUkin5S As Decimal
            Dim mdecHUkin6S As Decimal
            Dim mdecHUkin7S As Decimal
            Dim mdecHUkin8S As Decimal
            Dim mdecHUkin9S As Decimal
            Dim mdecHUkin10S As Decimal
            Dim mintHTDATE As Integer
            Dim mintSMDATE As Integer
            Dim mstrMEMO As String
            Dim mstrGAZOU As String
            Dim mintNBRitu As Integer
            Dim mintHMINSUU As Integer
            Dim mintHMAXSUU As Integer
            Dim mintTNMTNO As Integer
            Dim mstrPGMID As String
        End Structure

        ''' <summary>Column of each mbln有効 flag, by flag number, as the screen's item loop numbers them.</summary>
        Private Shared ReadOnly mstrColumn() As String = Split(",,,,scd,nm,kana,kikaku,bumon,maker,class,repot,hinban,color,ssize,uritax,sirtax,itak,setkub,nkubn1,nkubn2,pbaisu,mix,tanaban,tanto,syukyu,dosuu,youryou,irisuu,tani,teika,idkin,siire,ukins,ukin,dkins,dkin,tukins,tukin,tdkins,tdkin,siire1,ukins1,ukin1,dkins1,dkin1,siire2,ukins2,ukin2,dkins2,dkin2,kukin1,kukin2,kukin3,udate,ssdate,esdate,colono,sizeno,kisetu,genka,pres,kikakcd1,kikakcd2,kikakcd3,kikakcd4,kikakcd5,kikakcd6,hinkubn1,hinkubn2,,,,open1,kinkyu", ",")
        Private Const C_MEMO As Integer = 98

        Public mudtSYOHN() As Data = New Data(0) {}
        Public mbln有効(C_MEMO) As Boolean
        Public mintKaisya As Integer
        Public mintTenpo As Integer
        Public mlngCd As Long
        Public mstrSyohn_Name As String = ""
        Public mintTenpo_S As Integer
        Public mlngTANTO As Long
        Public mintSyohnPR_Mode As Integer
        Public mtrnOracle As OracleTransaction

        Public mblnSYOHN_Hukin_Chk As Boolean
        Public mblnSSYOHN_Hukin_Chk As Boolean
        Public mblnSYOHNPR_Hukin_Chk As Boolean
        Public mblnSYOHN_Date2_Chk As Boolean
        Public mblnSSYOHN_Date2_Chk As Boolean
        Public mblnSYOHNPR_Date2_Chk As Boolean

        Private mobjUpdateValues() As Object

        ''' <summary>Reads the product whose key is in mudtSYOHN(0), with its stock in that store.</summary>
        Public Function fnc商品_get() As Boolean
            Dim objData As ValueType = mudtSYOHN(0)     ' not Object: VB would set the fields on a copy
            Dim drw As DataRow = fncRow("SELECT s.*, COALESCE(z.zkosu, 0) AS zkosu FROM syohn s LEFT JOIN zaiko z ON z.kaisya = s.kaisya AND z.tenpo = s.tenpo AND z.cd = s.cd " &
                                        "WHERE s.kaisya = @p0 AND s.tenpo = @p1 AND s.cd = @p2", mudtSYOHN(0).mintKAISYA, mudtSYOHN(0).mintTENPO, mudtSYOHN(0).mlngCD)
            If drw Is Nothing Then Return False
            For Each fld As FieldInfo In GetType(Data).GetFields()
                Dim strColumn As String = fld.Name.Substring(4)
                If drw.Table.Columns.Contains(strColumn) Then fld.SetValue(objData, Convert.ChangeType(drw(strColumn), fld.FieldType))
            Next
            mudtSYOHN(0) = CType(objData, Data)
            Return True
        End Function

        ''' <summary>Looks up the name of the product keyed by mintKaisya, mintTenpo and mlngCd.</summary>
        Public Function fncSyohn_Check() As Boolean
            Dim drw As DataRow = fncRow("SELECT nm FROM syohn WHERE kaisya = @p0 AND tenpo = @p1 AND cd = @p2", mintKaisya, mintTenpo, mlngCd)
            mstrSyohn_Name = If(drw Is Nothing, "", CStr(drw("nm")))
            Return drw IsNot Nothing
        End Function

        Public Sub sub商品_Clear_All()
            mudtSYOHN = New Data(0) {}
        End Sub

        Public Function FncSYOHN_HUKIN_Chk() As Boolean
            Return fncHasColumn("hukin1")
        End Function

        Public Function FncSYOHN_DATE2_Chk() As Boolean
            Return fncHasColumn("date2")
        End Function

        Private Function fncHasColumn(ByVal strColumn As String) As Boolean
            Return fncRow("SELECT 1 FROM information_schema.columns WHERE table_name = 'syohn' AND column_name = @p0", strColumn) IsNot Nothing
        End Function

        ''' <summary>Stock of product mlngCd in every store: store code TENPO, store name, stock.</summary>
        Public Function Fnc在庫取得_ALL(ByVal dtb As DataTable) As Boolean
            dtb.Load(mcnnMate.Query("SELECT z.tenpo AS ""TENPO"", t.nm AS ""TENPONM"", z.zkosu AS ""ZKOSU"" FROM zaiko z JOIN tenpo t ON t.kaisya = z.kaisya AND t.cd = z.tenpo " &
                                    "WHERE z.kaisya = @p0 AND z.cd = @p1", mintKaisya, mlngCd).CreateDataReader())
            Return dtb.Rows.Count > 0
        End Function

        ''' <summary>An UPDATE of the columns whose mbln有効 flag is on, with the values of mudtSYOHN(0).</summary>
        Public Sub subSYOHN_UpDate_SQL(ByRef strSQL As String)
            Dim lstValues As New List(Of Object) From {mudtSYOHN(0).mintKAISYA, mudtSYOHN(0).mintTENPO, mudtSYOHN(0).mlngCD}
            Dim lstSet As New List(Of String)
            For intI As Integer = 0 To C_MEMO
                Dim strColumn As String = If(intI = C_MEMO, "memo", If(intI < mstrColumn.Length, mstrColumn(intI), ""))
                If mbln有効(intI) AndAlso strColumn <> "" Then
                    lstSet.Add(strColumn & " = @p" & lstValues.Count)
                    lstValues.Add(Array.Find(GetType(Data).GetFields(), Function(fld) String.Equals(fld.Name.Substring(4), strColumn, StringComparison.OrdinalIgnoreCase)).GetValue(mudtSYOHN(0)))
                End If
            Next
            strSQL = "UPDATE syohn SET " & String.Join(", ", lstSet) & " WHERE kaisya = @p0 AND tenpo = @p1 AND cd = @p2"
            mobjUpdateValues = lstValues.ToArray()
        End Sub

        ''' <summary>Runs the statement of subSYOHN_UpDate_SQL in mtrnOracle.</summary>
        Public Function FncSQL_write_Exec_No(ByVal strSQL As String) As Boolean
            Return fncExecute(strSQL, mobjUpdateValues)
        End Function

        ''' <summary>A history row of mudtSYOHN(intI) with mintSyohnPR_Mode (2 change, 4 delete).</summary>
        Public Function Fnc商品変更履歴_処理(ByVal intI As Integer) As Boolean
            With mudtSYOHN(intI)
                Return fncExecute("INSERT INTO syohn_rireki (kaisya, tenpo, cd, mode, hdate, htime, tnmtno, pgmid, tanto, ukins, ukin, deldate) " &
                                  "VALUES (@p0, @p1, @p2, @p3, CAST(to_char(now(), 'YYYYMMDD') AS integer), CAST(to_char(now(), 'HH24MISS') AS integer), @p4, @p5, @p6, @p7, @p8, @p9)",
                                  { .mintKAISYA, .mintTENPO, .mlngCD, mintSyohnPR_Mode, .mintTNMTNO, .mstrPGMID, mlngTANTO, .mdecUKINS, .mdecUKIN, .mintDELDATE})
            End With
        End Function

        ''' <summary>A row that marks product mlngCd of store mintTenpo_S to be sent to the registers.</summary>
        Public Function Fnc送信商品ファイル処理(ByVal intKubun As Integer) As Boolean
            Return fncExecute("INSERT INTO sousin (kaisya, tenpo, cd, kubun, sdate, stime) " &
                              "VALUES (@p0, @p1, @p2, @p3, CAST(to_char(now(), 'YYYYMMDD') AS integer), CAST(to_char(now(), 'HH24MISS') AS integer))",
                              {mintKaisya, mintTenpo_S, mlngCd, intKubun})
        End Function

        ''' <summary>Runs one statement in mtrnOracle; False when it fails, the transaction being the caller's to end.</summary>
        Private Function fncExecute(ByVal strSQL As String, ByVal objValues() As Object) As Boolean
            Try
                mcnnMate.Execute(mtrnOracle, strSQL, objValues)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
