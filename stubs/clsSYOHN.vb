' Stand-in for the maker's product master table class.
' Called members only; written from the callers in src.
Imports System.Reflection
Imports System.Data.OracleClient

Namespace clsSYOHN

    Public Class mclsSYOHN

        ''' <summary>One SYOHN row. Each field is named after its column with a four-letter type prefix.</summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintTENPO As Integer
            Public mlngCD As Long
            Public mintSETDATE As Integer
            Public mintUDATE As Integer
            Public mintDELDATE As Integer
            Public mintSSDATE As Integer
            Public mintESDATE As Integer
            Public mintKDATE As Integer
            Public mlngSCD As Long
            Public mstrNM As String
            Public mstrKANA As String
            Public mstrKIKAKU As String
            Public mintCLASS As Integer
            Public mintBUMON As Integer
            Public mintMAKER As Integer
            Public mdecTEIKA As Decimal
            Public mdecIDKIN As Decimal
            Public mintURITAX As Integer
            Public mintSIRTAX As Integer
            Public mintITAK As Integer
            Public mintSETKUB As Integer
            Public mintMIX As Integer
            Public mintTANABAN As Integer
            Public mintSYUKYU As Integer
            Public mdecDOSUU As Decimal
            Public mdecYOURYOU As Decimal
            Public mdecIRISUU As Decimal
            Public mintTANI As Integer
            Public mlngTANTO As Long
            Public mintREPOT As Integer
            Public mintSIIRE As Integer
            Public mdecUKINS As Decimal
            Public mdecUKIN As Decimal
            Public mdecDKINS As Decimal
            Public mdecDKIN As Decimal
            Public mdecUKINS_K2 As Decimal
            Public mdecUKIN_K2 As Decimal
            Public mdecTUKINS As Decimal
            Public mdecTUKIN As Decimal
            Public mdecTDKINS As Decimal
            Public mdecTDKIN As Decimal
            Public mintSIIRE1 As Integer
            Public mdecUKINS1 As Decimal
            Public mdecUKIN1 As Decimal
            Public mdecDKINS1 As Decimal
            Public mdecDKIN1 As Decimal
            Public mdecUKINS1_K2 As Decimal
            Public mdecUKIN1_K2 As Decimal
            Public mintSIIRE2 As Integer
            Public mdecUKINS2 As Decimal
            Public mdecUKIN2 As Decimal
            Public mdecDKINS2 As Decimal
            Public mdecDKIN2 As Decimal
            Public mdecUKINS2_K2 As Decimal
            Public mdecUKIN2_K2 As Decimal
            Public mstrHINBAN As String
            Public mstrCOLOR As String
            Public mstrSSIZE As String
            Public mintCOLONO As Integer
            Public mintSIZENO As Integer
            Public mintKISETU As Integer
            Public mintGENKA As Integer
            Public mintPRES As Integer
            Public mintNKUBN1 As Integer
            Public mintNKUBN2 As Integer
            Public mintPBAISU As Integer
            Public mintKIKAKCD1 As Integer
            Public mintKIKAKCD2 As Integer
            Public mintKIKAKCD3 As Integer
            Public mintKIKAKCD4 As Integer
            Public mintKIKAKCD5 As Integer
            Public mintKIKAKCD6 As Integer
            Public mdecKUKIN1 As Decimal
            Public mdecKUKIN2 As Decimal
            Public mdecKUKIN3 As Decimal
            Public mintHINKUBN1 As Integer
            Public mintHINKUBN2 As Integer
            Public mstrOPEN1 As String
            Public mintKINKYU As Integer
            Public mintMENKUBN As Integer
            Public mintTAXNO As Integer
            Public mintTAXNO2 As Integer
            Public mintTAXNO_D As Integer
            Public mdecZKOSU As Decimal
            Public mintTNMTNO As Integer
            Public mstrPGMID As String

            ''' <summary>Tax class of the selling price (0 = none).</summary>
            Public ReadOnly Property EffectiveTaxNo1 As Integer
                Get
                    Return mintTAXNO
                End Get
            End Property

            ''' <summary>Tax class of the second selling price (0 = none).</summary>
            Public ReadOnly Property EffectiveTaxNo2 As Integer
                Get
                    Return mintTAXNO2
                End Get
            End Property

            ''' <summary>Tax class of the cost price (0 = none).</summary>
            Public ReadOnly Property EffectiveTaxNoD As Integer
                Get
                    Return mintTAXNO_D
                End Get
            End Property
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mtrnOracle As OracleTransaction

        Public mintKaisya As Integer
        Public mintTenpo As Integer
        Public mlngCd As Long
        ''' <summary>Source store of sub店間コピー_SQL.</summary>
        Public mintTenpo_S As Integer
        ''' <summary>Operator of the write (UPD_TANTO).</summary>
        Public mlngTANTO As Long
        Public mintSyohnTenpoLock As Integer

        ''' <summary>Change history: 0 none, 1 new, 2 change, 3 delete, 4 change of a deleted product.</summary>
        Public mintSyohnPR_Mode As Integer
        Public mintSyohnPR_TNMTNO As Integer
        Public mlngSyohnPR_TANTO As Long
        Public mstrSyohnPR_PGMID As String = ""

        Public mstrSyohn_Name As String = ""

        ''' <summary>Update flags set by the form; index → columns in mstrFlagColumns.</summary>
        Public mbln有効() As Boolean = New Boolean(150) {}
        Public mudtSYOHN() As Data

        ''' <summary>Every column of Data except the keys, in table order.</summary>
        Private Shared ReadOnly mstrColumns() As String = Split(
            "SETDATE UDATE DELDATE SSDATE ESDATE KDATE SCD NM KANA KIKAKU CLASS BUMON MAKER TEIKA IDKIN " &
            "URITAX SIRTAX ITAK SETKUB MIX TANABAN SYUKYU DOSUU YOURYOU IRISUU TANI TANTO REPOT " &
            "SIIRE UKINS UKIN DKINS DKIN UKINS_K2 UKIN_K2 TUKINS TUKIN TDKINS TDKIN " &
            "SIIRE1 UKINS1 UKIN1 DKINS1 DKIN1 UKINS1_K2 UKIN1_K2 SIIRE2 UKINS2 UKIN2 DKINS2 DKIN2 UKINS2_K2 UKIN2_K2 " &
            "HINBAN COLOR SSIZE COLONO SIZENO KISETU GENKA PRES NKUBN1 NKUBN2 PBAISU " &
            "KIKAKCD1 KIKAKCD2 KIKAKCD3 KIKAKCD4 KIKAKCD5 KIKAKCD6 KUKIN1 KUKIN2 KUKIN3 HINKUBN1 HINKUBN2 " &
            "OPEN1 KINKYU MENKUBN TAXNO TAXNO2 TAXNO_D ZKOSU TNMTNO PGMID", " ")

        ''' <summary>
        ''' mbln有効(index) → the columns subSYOHN_UpDate_SQL writes, as the form raises the flags
        ''' (frmMT1210.ItemLayout.vb). A flag the form shares between two items updates both columns.
        ''' </summary>
        Private Shared ReadOnly mstrFlagColumns() As String = {
            "4:SCD", "5:NM", "6:KANA", "7:KIKAKU", "8:BUMON", "9:MAKER", "10:CLASS", "11:REPOT",
            "12:HINBAN", "13:COLOR", "14:SSIZE", "15:IDKIN,URITAX", "16:SIRTAX", "17:ITAK", "18:SETKUB",
            "19:NKUBN1", "20:MIX,NKUBN2", "21:TANABAN,PBAISU", "24:TANTO", "25:SYUKYU", "26:DOSUU",
            "27:YOURYOU", "28:IRISUU", "29:TANI,SIIRE", "30:TEIKA", "32:UKINS,UKINS_K2", "33:UKIN,UKIN_K2",
            "34:DKINS", "35:DKIN", "37:TUKINS", "38:TUKIN", "39:TDKINS", "40:TDKIN", "41:SIIRE1",
            "43:UKINS1,UKINS1_K2", "44:UKIN1,UKIN1_K2", "45:DKINS1", "46:DKIN1,SIIRE2",
            "50:UKINS2,UKINS2_K2", "51:UKIN2,UKIN2_K2,KUKIN1", "52:DKINS2,KUKIN2", "53:DKIN2,KUKIN3",
            "54:UDATE", "55:SSDATE", "56:ESDATE", "57:COLONO", "58:SIZENO", "59:KISETU", "60:GENKA",
            "61:PRES", "62:KIKAKCD1", "63:KIKAKCD2", "64:KIKAKCD3", "65:KIKAKCD4", "66:KIKAKCD5",
            "67:KIKAKCD6", "68:HINKUBN1", "69:HINKUBN2", "73:OPEN1", "74:KINKYU", "75:KDATE",
            "97:MENKUBN", "98:TAXNO", "101:TAXNO_D", "104:TAXNO2"}

        ' The statement prepared by the last Sub…_SQL: its values, and the row it writes when the
        ' change history applies (Nothing for a delete).
        Private mobjValues() As Object = {}
        Private mobjHistoryKey() As Object

        Public Sub New()
            sub商品_Clear_All()
        End Sub

        ''' <summary>Leaves one blank row; keeps mbln有効 and the history settings.</summary>
        Public Sub sub商品_Clear_All()
            mudtSYOHN = New Data(0) {}
            subBlank(mudtSYOHN(0))
        End Sub

        ''' <summary>Reads the row of mudtSYOHN(0)'s keys into mudtSYOHN(0). False: not found, keys kept, rest blank.</summary>
        Public Function fnc商品_get() As Boolean
            If mudtSYOHN Is Nothing OrElse mudtSYOHN.Length = 0 Then sub商品_Clear_All()
            Dim udt As Data = mudtSYOHN(0)
            Dim udtNew As New Data
            subBlank(udtNew)
            udtNew.mintKAISYA = udt.mintKAISYA
            udtNew.mintTENPO = udt.mintTENPO
            udtNew.mlngCD = udt.mlngCD
            Dim dtb As DataTable = mcnnMate.Query("SELECT * FROM SYOHN WHERE KAISYA = ? AND TENPO = ? AND CD = ?",
                                                  udt.mintKAISYA, udt.mintTENPO, udt.mlngCD)
            If dtb.Rows.Count > 0 Then
                ' Held as ValueType, not Object: VB copies a boxed structure on every Object
                ' assignment, so SetValue would fill a copy.
                Dim objData As ValueType = udtNew
                For Each strColumn As String In mstrColumns
                    Dim fld As FieldInfo = FncField(strColumn)
                    fld.SetValue(objData, FncValue(dtb.Rows(0)(strColumn), fld.FieldType))
                Next
                udtNew = DirectCast(objData, Data)
            End If
            mudtSYOHN(0) = udtNew
            Return dtb.Rows.Count > 0
        End Function

        ''' <summary>mstrSyohn_Name = name of the product mintKaisya/mintTenpo/mlngCd ("" when missing). Leaves mudtSYOHN alone.</summary>
        Public Function fncSyohn_Check() As Boolean
            Dim dtb As DataTable = mcnnMate.Query("SELECT NM FROM SYOHN WHERE KAISYA = ? AND TENPO = ? AND CD = ?",
                                                  mintKaisya, mintTenpo, mlngCd)
            mstrSyohn_Name = ""
            If dtb.Rows.Count = 0 Then Return False
            mstrSyohn_Name = CStr(FncValue(dtb.Rows(0)("NM"), GetType(String)))
            Return True
        End Function

        ''' <summary>Physical delete of mintKaisya/mintTenpo/mlngCd.</summary>
        Public Sub subSYOHN_Delete_SQL(ByRef strSQL As String)
            strSQL = "DELETE FROM SYOHN WHERE KAISYA = ? AND TENPO = ? AND CD = ?"
            mobjValues = New Object() {mintKaisya, mintTenpo, mlngCd}
            mobjHistoryKey = Nothing
        End Sub

        ''' <summary>Inserts mudtSYOHN(0) with every column.</summary>
        Public Sub subSYOHN_Insert_SQL(ByRef strSQL As String)
            Dim objData As Object = mudtSYOHN(0)
            Dim lstValues As New List(Of Object) From {mudtSYOHN(0).mintKAISYA, mudtSYOHN(0).mintTENPO, mudtSYOHN(0).mlngCD}
            For Each strColumn As String In mstrColumns
                lstValues.Add(FncParam(FncField(strColumn).GetValue(objData)))
            Next
            lstValues.AddRange(FncStamp())
            strSQL = "INSERT INTO SYOHN (KAISYA, TENPO, CD, " & Join(mstrColumns, ", ") & ", UPD_TANTO, UPD_YMD, UPD_HMS) VALUES (" &
                     FncMarks(lstValues.Count) & ")"
            mobjValues = lstValues.ToArray()
            mobjHistoryKey = New Object() {mudtSYOHN(0).mintKAISYA, mudtSYOHN(0).mintTENPO, mudtSYOHN(0).mlngCD}
        End Sub

        ''' <summary>
        ''' Updates the row of mudtSYOHN(0)'s keys: the columns whose mbln有効 flag is raised, plus
        ''' DELDATE, TNMTNO and PGMID always.
        ''' </summary>
        Public Sub subSYOHN_UpDate_SQL(ByRef strSQL As String)
            Dim objData As Object = mudtSYOHN(0)
            Dim lstSet As New List(Of String)
            Dim lstValues As New List(Of Object)
            For Each strEntry As String In mstrFlagColumns
                Dim intFlag As Integer = CInt(strEntry.Split(":"c)(0))
                If mbln有効 IsNot Nothing AndAlso intFlag <= UBound(mbln有効) AndAlso mbln有効(intFlag) Then
                    For Each strColumn As String In strEntry.Split(":"c)(1).Split(","c)
                        lstSet.Add(strColumn & " = ?")
                        lstValues.Add(FncParam(FncField(strColumn).GetValue(objData)))
                    Next
                End If
            Next
            For Each strColumn As String In {"DELDATE", "TNMTNO", "PGMID"}
                lstSet.Add(strColumn & " = ?")
                lstValues.Add(FncParam(FncField(strColumn).GetValue(objData)))
            Next
            lstSet.AddRange({"UPD_TANTO = ?", "UPD_YMD = ?", "UPD_HMS = ?"})
            lstValues.AddRange(FncStamp())
            lstValues.AddRange({mudtSYOHN(0).mintKAISYA, mudtSYOHN(0).mintTENPO, mudtSYOHN(0).mlngCD})
            strSQL = "UPDATE SYOHN SET " & String.Join(", ", lstSet) & " WHERE KAISYA = ? AND TENPO = ? AND CD = ?"
            mobjValues = lstValues.ToArray()
            mobjHistoryKey = New Object() {mudtSYOHN(0).mintKAISYA, mudtSYOHN(0).mintTENPO, mudtSYOHN(0).mlngCD}
        End Sub

        ''' <summary>
        ''' Copies the row of store mintTenpo_S into store mintTenpo (product mlngCd), with DELDATE
        ''' from mudtSYOHN(0), the store's own dates and stock zeroed, and this terminal's stamp.
        ''' </summary>
        Public Sub sub店間コピー_SQL(ByRef strSQL As String)
            Dim strOwn() As String = {"DELDATE", "UDATE", "SSDATE", "ESDATE", "ZKOSU", "TNMTNO", "PGMID"}
            Dim lstCopied As New List(Of String)
            For Each strColumn As String In mstrColumns
                If Array.IndexOf(strOwn, strColumn) < 0 Then lstCopied.Add(strColumn)
            Next
            Dim strCopied As String = String.Join(", ", lstCopied)
            strSQL = "INSERT INTO SYOHN (KAISYA, TENPO, CD, " & strCopied & ", " & Join(strOwn, ", ") & ", UPD_TANTO, UPD_YMD, UPD_HMS) " &
                     "SELECT KAISYA, ?, CD, " & strCopied & ", ?, 0, 0, 0, 0, ?, ?, ?, ?, ? FROM SYOHN WHERE KAISYA = ? AND TENPO = ? AND CD = ?"
            Dim lstValues As New List(Of Object) From {mintTenpo, mudtSYOHN(0).mintDELDATE, mudtSYOHN(0).mintTNMTNO, FncParam(mudtSYOHN(0).mstrPGMID)}
            lstValues.AddRange(FncStamp())
            lstValues.AddRange({mintKaisya, mintTenpo_S, mlngCd})
            mobjValues = lstValues.ToArray()
            mobjHistoryKey = New Object() {mintKaisya, mintTenpo, mlngCd}
        End Sub

        ''' <summary>
        ''' Runs the statement of the last Sub…_SQL in the pending transaction. After an insert,
        ''' update or copy, writes one change-history row when mintSyohnPR_Mode is not 0.
        ''' True also for 0 rows; False on an error.
        ''' </summary>
        Public Function FncSQL_write_Exec_No(ByVal strSQL As String) As Boolean
            Try
                mcnnMate.Execute(strSQL, mobjValues)
                If mobjHistoryKey IsNot Nothing AndAlso mintSyohnPR_Mode <> 0 Then
                    mcnnMate.Execute("INSERT INTO SYOHNPR (KAISYA, TENPO, CD, YMD, HMS, MODE, TNMTNO, TANTO, PGMID, NM, UKINS, DKIN, SIIRE, DELDATE) " &
                                     "SELECT KAISYA, TENPO, CD, ?, ?, ?, ?, ?, ?, NM, UKINS, DKIN, SIIRE, DELDATE FROM SYOHN " &
                                     "WHERE KAISYA = ? AND TENPO = ? AND CD = ?",
                                     CInt(Format(Now, "yyyyMMdd")), CInt(Format(Now, "HHmmss")), mintSyohnPR_Mode,
                                     mintSyohnPR_TNMTNO, mlngSyohnPR_TANTO, FncParam(mstrSyohnPR_PGMID),
                                     mobjHistoryKey(0), mobjHistoryKey(1), mobjHistoryKey(2))
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Queues the product mintKaisya/mintTenpo/mlngCd for sending to the stores (kbn 1 = data, 3 = delete).</summary>
        Public Function Fnc送信商品ファイル処理(ByVal intKbn As Integer) As Boolean
            Return FncDbWrite(mcnnMate, "INSERT INTO SOSIN (KAISYA, TENPO, CD, KBN, YMD, HMS, TNMTNO, PGMID) VALUES (?, ?, ?, ?, ?, ?, ?, ?)",
                              mintKaisya, mintTenpo, mlngCd, intKbn, CInt(Format(Now, "yyyyMMdd")), CInt(Format(Now, "HHmmss")),
                              mudtSYOHN(0).mintTNMTNO, FncParam(mudtSYOHN(0).mstrPGMID))
        End Function

        ''' <summary>Adds the cost changes to the set product mintKaisya/mintTenpo/mlngCd. Leaves mudtSYOHN alone.</summary>
        Public Function Fnc親原価_Update(ByVal decDkin As Decimal, ByVal decDkinS As Decimal) As Boolean
            Return FncDbWrite(mcnnMate, "UPDATE SYOHN SET DKIN = DKIN + ?, DKINS = DKINS + ? WHERE KAISYA = ? AND TENPO = ? AND CD = ?",
                              decDkin, decDkinS, mintKaisya, mintTenpo, mlngCd)
        End Function

        ''' <summary>
        ''' The next free in-store code of company mintKaisya: the digit 2, a running number and a
        ''' check digit (modulus 10, weights 3/1 from the right). intHead (SNAME 999/48) picks the
        ''' length: 0 and 3 = 13 digits, 1 = 8 digits, 2 = 12 digits. 0 when the range is used up.
        ''' </summary>
        Public Function FncAuto_JAN_Get(ByVal intHead As Integer) As Long
            Dim intLength As Integer = 13
            If intHead = 1 Then intLength = 8
            If intHead = 2 Then intLength = 12
            ' Codes of this length starting with 2: 2 0…0 0 up to 2 9…9 9.
            Dim lngLow As Long = 2 * CLng(10 ^ (intLength - 1))
            Dim lngHigh As Long = 3 * CLng(10 ^ (intLength - 1)) - 1
            Dim dtb As DataTable = mcnnMate.Query("SELECT MAX(CD) FROM SYOHN WHERE KAISYA = ? AND CD BETWEEN ? AND ?",
                                                  mintKaisya, lngLow, lngHigh)
            Dim lngBody As Long = lngLow \ 10
            If Not IsDBNull(dtb.Rows(0)(0)) Then lngBody = Convert.ToInt64(dtb.Rows(0)(0)) \ 10
            Do
                lngBody += 1
                If lngBody > lngHigh \ 10 Then Return 0
                Dim lngCode As Long = lngBody * 10 + cls共通.mClsＪＡＮ管理.FncCheckDigit(lngBody)
                If mcnnMate.Query("SELECT 1 FROM SYOHN WHERE KAISYA = ? AND CD = ?", mintKaisya, lngCode).Rows.Count = 0 Then
                    Return lngCode
                End If
            Loop
        End Function

        Private Shared Sub subBlank(ByRef udt As Data)
            udt.mstrNM = ""
            udt.mstrKANA = ""
            udt.mstrKIKAKU = ""
            udt.mstrHINBAN = ""
            udt.mstrCOLOR = ""
            udt.mstrSSIZE = ""
            udt.mstrOPEN1 = ""
            udt.mstrPGMID = ""
        End Sub

        ''' <summary>The Data field of a column: the field whose name is the column after its four-letter prefix.</summary>
        Private Shared Function FncField(ByVal strColumn As String) As FieldInfo
            For Each fld As FieldInfo In GetType(Data).GetFields()
                If String.Equals(fld.Name.Substring(4), strColumn, StringComparison.OrdinalIgnoreCase) Then Return fld
            Next
            Throw New ArgumentException("no Data field for column " & strColumn)
        End Function

        ''' <summary>A database value as the field's type; NULL gives 0 or "".</summary>
        Private Shared Function FncValue(ByVal objValue As Object, ByVal typField As Type) As Object
            If typField Is GetType(String) Then
                If IsDBNull(objValue) Then Return ""
                Return CStr(objValue)
            End If
            If IsDBNull(objValue) Then objValue = 0
            If typField Is GetType(Decimal) Then Return CDec(Convert.ToDecimal(objValue))
            If typField Is GetType(Long) Then Return Convert.ToInt64(objValue)
            Return Convert.ToInt32(objValue)
        End Function

        ''' <summary>A value for a parameter: a String that is Nothing becomes "".</summary>
        Private Shared Function FncParam(ByVal objValue As Object) As Object
            If objValue Is Nothing Then Return ""
            Return objValue
        End Function

        ''' <summary>UPD_TANTO, UPD_YMD, UPD_HMS of a write.</summary>
        Private Function FncStamp() As Object()
            Return New Object() {mlngTANTO, CInt(Format(Now, "yyyyMMdd")), CInt(Format(Now, "HHmmss"))}
        End Function

        Private Shared Function FncMarks(ByVal intCount As Integer) As String
            Return String.Join(", ", Enumerable.Repeat("?", intCount))
        End Function

    End Class

End Namespace
