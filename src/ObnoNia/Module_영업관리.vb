Namespace ObnoNia
''' <summary>
''' Shared helpers for the sales forms: they fill combo boxes and arrays from the code table, the
''' user table, the customer contact table and the order tables, and issue the next document
''' numbers. The functions that issue a new number read the highest stored number compared greater
''' than a yyMM or yyMMdd text and add one, otherwise starting the prefix at a first counter.
''' Contact lookups accept a name stored alone or with a rank joined to it, with GET_직급 splitting
''' the rank off by reference. Customer names are cached in three shared arrays that
''' READ_CUSTOME_LIST fills and LOAD_거래처 reads.
''' </summary>
Module Module_영업관리


    ''' <summary>
    ''' 지원담당 takes the value 3 by position and 생산담당 is set to 3 as well, so the two compare equal
    ''' and LOAD_사내담당자 treats 생산담당 exactly like 지원담당.
    ''' </summary>
    Public Enum _담당자구분
        전체
        영업담당
        기술담당
        지원담당
        생산담당 = 3
    End Enum

    ''' <summary>
    ''' Returns the 제품그룹 of one CUST_T row for the customer name, or "" when no row matches or the
    ''' value is null; a failed query shows its error number and text in a message box and still
    ''' returns "".
    ''' </summary>
    Public Function 업종구분_SQL(ByVal 거래처 As String) As String

        On Error GoTo 에러
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim 업종구분_ As String = ""
        SQL = "SELECT top 1 제품그룹 FROM CUST_T WHERE 거래처명 = ?"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        ' If(거래처, "") makes a Nothing name search for an empty string.
        cmd.Parameters.AddWithValue("@거래처명", If(거래처, ""))
        rd = cmd.ExecuteReader
        If rd.Read Then
            업종구분_ = IIf(TypeOf rd("제품그룹") Is DBNull, "", rd("제품그룹"))
        End If
        rd.Close()
에러:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        Return 업종구분_
    End Function
    ''' <summary>
    ''' Fills COM_BOX with USER_NAME values ordered by department, filtered by the kind of staff in
    ''' _담당자 and, when 퇴사 is True, limited to rows with USE_FLAG = 0. The sales filter also takes in
    ''' two users fixed by name in the query text.
    ''' </summary>
    Public Sub LOAD_사내담당자(ByRef COM_BOX As ComboBox, Optional 퇴사 As Boolean = True, Optional ByVal _담당자 As _담당자구분 = _담당자구분.전체)
        On Error GoTo 에러
        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT * FROM __USER_T "
        ' Each kind adds its own WHERE clause; 전체 adds none, so without 퇴사 every user is listed.
        If _담당자 = _담당자구분.영업담당 Then
            SQL += "WHERE (USER_NAME  = '홍길동' OR USER_NAME  = '김철수' OR DEPT_NAME LIKE '%영업%' )"
        ElseIf _담당자 = _담당자구분.기술담당 Then
            SQL += "WHERE DEPT_NAME like '%기술%'"
        ElseIf _담당자 = _담당자구분.지원담당 Then
            SQL += "WHERE DEPT_NAME like '%지원%'"
        ElseIf _담당자 = _담당자구분.전체 Then
        End If
        ' For 전체 there is no WHERE yet, so the USE_FLAG test becomes the only condition; for the
        ' other kinds it is joined with AND, e.g. 기술담당 gives WHERE DEPT_NAME like '%기술%' AND
        ' USE_FLAG = 0. The sales clause is wrapped in parentheses, so AND applies to all its
        ' alternatives.
        If 퇴사 Then
            If _담당자 = _담당자구분.전체 Then
                If SQL.Contains("WHERE") Then
                    SQL += " OR "
                Else
                    SQL += " WHERE "
                End If
                SQL += " USE_FLAG = 0"
            Else
                If SQL.Contains("WHERE") Then
                    SQL += " AND "
                Else
                    SQL += " WHERE "
                End If
                SQL += " USE_FLAG = 0"
            End If
        End If
        SQL += " ORDER BY DEPT_NAME"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            COM_BOX.Items.Add(rd("USER_NAME"))
        Loop
        rd.Close()
에러:
        ' Errors stay silent while AUTODWG is True; otherwise their number and text are shown.
        If Err.Number <> 0 And AUTODWG = False Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Returns the TITLE of the first CODE_T row with both the code name and the sub name, or ""
    ''' when none matches.
    ''' </summary>
    Public Function GET_TITLE(ByVal CODE_NAME As String, ByVal SUB_NAME As String) As String
        Dim rd As OleDb.OleDbDataReader
        GET_TITLE = ""

        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT *  FROM CODE_T WHERE [CODE_NAME] = ? AND [SUB_NAME] = ?"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        ' OleDb binds ? placeholders by position, so parameters are added in the order the
        ' placeholders appear; their names are only labels.
        cmd.Parameters.AddWithValue("@CODE_NAME", If(CODE_NAME, ""))
        cmd.Parameters.AddWithValue("@SUB_NAME", If(SUB_NAME, ""))
        rd = cmd.ExecuteReader
        If rd.Read = True Then
            GET_TITLE = rd("TITLE")
        End If
        rd.Close()

    End Function

    ''' <summary>
    ''' Only the first matching CODE_T row is used (Exit Do): its TITLE is split on commas and each
    ''' piece becomes an item, so a TITLE of "A,B,C" gives three items. With no row the combo stays
    ''' empty.
    ''' </summary>
    Public Sub LOAD_코드(ByRef COM_BOX As ComboBox, ByVal CODE_NAME As String)
        Dim rd As OleDb.OleDbDataReader
        Dim STR() As String
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT *  FROM CODE_T WHERE [CODE_NAME] = ?"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@CODE_NAME", If(CODE_NAME, ""))
        rd = cmd.ExecuteReader
        COM_BOX.Items.Clear()
        Do Until rd.Read = False
            STR = Split(rd("TITLE"), ",")
            For II As Integer = 0 To STR.GetUpperBound(0)
                COM_BOX.Items.Add(STR(II))
            Next
            Exit Do
        Loop
        rd.Close()
    End Sub
    ''' <summary>
    ''' Returns the 직급 of the contact within one customer name written into the query; with several
    ''' distinct ranks the last row read wins, and "" when there is none. With no declared type the
    ''' result is an Object.
    ''' </summary>
    Public Function Load영업직급(ByVal 담당자 As String)
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT As Object
        SQL = "SELECT distinct [직급] FROM [담당자] WHERE [거래처명] = '(주)soldanor' and  [담당자명] = ? "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@담당자명", If(담당자, ""))
        rd = cmd.ExecuteReader
        RT = ""
        Do Until rd.Read = False
            RT = rd.GetValue(0)
        Loop
        rd.Close()
        Return RT
    End Function
    ''' <summary>
    ''' Builds a document name from the main form's customer, project and equipment texts, the text
    ''' of the first checked fan-type box (the third one when neither of the first two is checked)
    ''' and TITLE, joined by hyphens. Every period is removed at the end, so a project text "1.5"
    ''' appears as "15".
    ''' </summary>
    Public Function MAKE_DocumentName(ByVal TITLE As String)
        MAKE_DocumentName = M_Frm.tbCustomer_Text & "-" & M_Frm.tbPrjName.Text & "-" & M_Frm.tbEquipNo.Text & "-"
        If M_Frm.cbFAN_TYPE1.Checked = True Then
            MAKE_DocumentName = MAKE_DocumentName + M_Frm.cbFAN_TYPE1.Text
        ElseIf M_Frm.cbFAN_TYPE2.Checked = True Then
            MAKE_DocumentName = MAKE_DocumentName + M_Frm.cbFAN_TYPE2.Text
        Else
            MAKE_DocumentName = MAKE_DocumentName + M_Frm.cbFAN_TYPE3.Text
        End If

        MAKE_DocumentName = MAKE_DocumentName + "-" + TITLE
        MAKE_DocumentName = CType(MAKE_DocumentName, String).Replace(".", "")
    End Function
    ''' <summary>
    ''' Lists a customer's contacts and selects the first; with 주문서_견적서 above 0 it then moves the
    ''' selection to the contact named on the customer's latest order or quote. Contacts with an
    ''' empty rank field get the rank split off their name and their row rewritten before being
    ''' listed.
    ''' </summary>
    Public Sub LOAD_거래처담당자(ByVal 거래처명 As String, ByRef COM_BOX As ComboBox, Optional 주문서_견적서 As Integer = 0)

        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim 담당자 As String
        Dim 직급 As String
        SQL = "SELECT distinct [담당자명], [직급] FROM [담당자] WHERE [거래처명] = ?  "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            담당자 = IIf(TypeOf rd.GetValue(0) Is DBNull, "", rd.GetValue(0))
            직급 = IIf(TypeOf rd.GetValue(1) Is DBNull, "", rd.GetValue(1))
            ' GET_직급 shortens 담당자 by reference, so the combo shows the bare name. UPDATE_고객담당자_직급
            ' then finds the row by name plus rank, e.g. a row named "XY부장" with no rank becomes
            ' name "XY" and rank "부장".
            If 직급 = "" And Len(담당자) >= 2 Then
                직급 = GET_직급(담당자)
                UPDATE_고객담당자_직급(거래처명, 담당자, 직급)
            End If
            COM_BOX.Items.Add(담당자)
        Loop
        rd.Close()
        ' Index 0 is a default that the 주문서_견적서 step below may override.
        If COM_BOX.Items.Count > 0 Then
            COM_BOX.SelectedIndex = 0
        End If
        SQL = "SELECT distinct [거래처명] FROM cust_t WHERE [거래처명] = ?  "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
        rd = cmd.ExecuteReader
        If rd.Read Then
        End If
        rd.Close()

        ' 1 takes 고객담당자 of the order with the highest 주문서번호 for this 발주처, 3 takes 인수자 of that same
        ' order, and any other positive value takes 고객담당자 of the quote with the highest 견적서번호 for
        ' the customer; 0 or less skips this step.
        If 주문서_견적서 > 0 Then
            If 주문서_견적서 = 1 Then
                SQL = "SELECT TOP 1 [고객담당자] AS 담당자 FROM [주문서] WHERE [발주처] = ?   ORDER BY [주문서번호] DESC"
            ElseIf 주문서_견적서 = 3 Then
                SQL = "SELECT TOP 1 [인수자]  AS 담당자 FROM [주문서] WHERE [발주처] = ?   ORDER BY [주문서번호] DESC"
            Else
                SQL = "SELECT TOP 1 [고객담당자]  AS 담당자 FROM [견적서관리] WHERE [거래처] = ?   ORDER BY [견적서번호] DESC"
            End If
            cmd = New OleDb.OleDbCommand(SQL, CNN())
            cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
            rd = cmd.ExecuteReader
            If rd.Read Then
                ' A null contact jumps straight to closing the reader, leaving the first item
                ' selected.
                If TypeOf rd("담당자") Is DBNull Then
                    GoTo 빠져라
                Else
                    담당자 = rd("담당자")
                End If

                ' Exact text match against the listed names; a contact not in the list leaves the
                ' earlier selection in place.
                For ii = 0 To COM_BOX.Items.Count - 1
                    If COM_BOX.Items.Item(ii).ToString = 담당자 Then
                        COM_BOX.SelectedIndex = ii
                        Exit For
                    End If

                Next
            End If
빠져라:
            rd.Close()
        End If
    End Sub

    ''' <summary>
    ''' With an empty 부서명 every distinct USER_NAME is listed; otherwise only users whose DEPT_NAME
    ''' equals it. No parameter is added in the empty case because that query has no placeholder.
    ''' </summary>
    Public Sub LOAD_부서명부담당자(ByVal 부서명 As String, ByRef COM_BOX As ComboBox)
        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim 부서명부_명칭 As String

        SQL = "SELECT * FROM __USER_T where DEPT_NAME = ? "
        If 부서명 = "" Then
            SQL = "SELECT distinct USER_NAME FROM __USER_T"
        End If
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        If 부서명 <> "" Then
            cmd.Parameters.AddWithValue("@DEPT_NAME", 부서명)
        End If
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            부서명부_명칭 = IIf(TypeOf rd("USER_NAME") Is DBNull, "", rd("USER_NAME"))
            COM_BOX.Items.Add(부서명부_명칭)
        Loop
        rd.Close()

    End Sub
    ''' <summary>
    ''' Returns the first 전화번호1 of a contact row matching customer and name, or "" when none matches
    ''' or the value is null.
    ''' </summary>
    Public Function LOAD_고객담당전화번호(ByVal 거래처명 As String, ByVal 고객담당자명 As String) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        SQL = "SELECT distinct [전화번호1] FROM [담당자] WHERE [거래처명] = ? and [담당자명] = ? "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
        cmd.Parameters.AddWithValue("@담당자명", If(고객담당자명, ""))
        rd = cmd.ExecuteReader
        LOAD_고객담당전화번호 = ""
        If rd.Read Then
            LOAD_고객담당전화번호 = IIf(TypeOf rd.GetValue(0) Is DBNull, "", rd.GetValue(0))
        End If
        rd.Close()
    End Function
    ''' <summary>
    ''' Rewrites a contact row stored with the rank joined to the name: the row is found by the name
    ''' followed by 직급 (e.g. "XY" and "부장" look for "XY부장") and gets the bare name and the rank in
    ''' their own fields. With no such row nothing changes.
    ''' </summary>
    Public Sub UPDATE_고객담당자_직급(ByVal 거래처명 As String, ByVal 고객담당자명 As String, ByVal 직급 As String)
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String

        SQL = "SELECT  [전화번호1], [HP], [FAX], [메일주소] FROM [담당자] WHERE [거래처명] = ? and [담당자명] = ? "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
        cmd.Parameters.AddWithValue("@담당자명", If(고객담당자명, ""))
        rd = cmd.ExecuteReader
        rd.Close()
        SQL = "UPDATE [담당자] SET "
        SQL += "  [거래처명]  = ?, "
        SQL += "  [담당자명]  = ?, "
        SQL += "  [직급] = ? "
        SQL += "  WHERE [거래처명] = ? and [담당자명] = ? "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        ' Values follow placeholder order: the three SET values first, then the two WHERE values.
        cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
        cmd.Parameters.AddWithValue("@담당자명", If(고객담당자명, ""))
        cmd.Parameters.AddWithValue("@직급", If(직급, ""))
        cmd.Parameters.AddWithValue("@OLD_거래처명", If(거래처명, ""))
        cmd.Parameters.AddWithValue("@OLD_담당자명", 고객담당자명 & 직급)
        cmd.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' Looks the contact up both as stored alone and with the rank joined to the name, so split and
    ''' unsplit rows are both found. Fills TEL, HP, FAX and 직급 by reference and returns TEL; returns
    ''' "" and leaves the outputs as passed when no row matches. An empty rank is then taken from a
    ''' name of four or more characters, and GET_직급 also strips that rank from the caller's 고객담당자명.
    ''' </summary>
    Public Function LOAD_고객담당전화번호(ByVal 거래처명 As String, ByRef 고객담당자명 As String, ByRef 직급 As String, ByRef TEL As String, ByRef HP As String, ByRef FAX As String) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String

        SQL = "SELECT  [전화번호1], [HP], [FAX],[부서명],[직급] FROM [담당자] WHERE [거래처명] = ? and ( [담당자명] = ? OR [담당자명] = ? ) "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
        cmd.Parameters.AddWithValue("@담당자명", If(고객담당자명, ""))
        cmd.Parameters.AddWithValue("@담당자명직급", 고객담당자명 & 직급)
        rd = cmd.ExecuteReader
        LOAD_고객담당전화번호 = ""
        If rd.Read Then
            TEL = IIf(TypeOf rd.GetValue(0) Is DBNull, "", rd.GetValue(0))
            HP = IIf(TypeOf rd.GetValue(1) Is DBNull, "", rd.GetValue(1))
            FAX = IIf(TypeOf rd.GetValue(2) Is DBNull, "", rd.GetValue(2))
            직급 = IIf(TypeOf rd.GetValue(4) Is DBNull, "", rd.GetValue(4))
            If 직급 = "" And Len(고객담당자명) >= 4 Then
                직급 = GET_직급(고객담당자명)
            End If
            LOAD_고객담당전화번호 = TEL
        End If
        rd.Close()
    End Function

    ''' <summary>
    ''' Same lookup as the overload above, also returning 부서명 by reference.
    ''' </summary>
    Public Function LOAD_고객담당전화번호(ByVal 거래처명 As String, ByRef 고객담당자명 As String, ByRef 직급 As String, ByRef TEL As String, ByRef HP As String, ByRef FAX As String, ByRef 부서명 As String) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String

        SQL = "SELECT  [전화번호1], [HP], [FAX],[부서명],[직급] FROM [담당자] WHERE [거래처명] = ? and ( [담당자명] = ? OR [담당자명] = ? ) "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
        cmd.Parameters.AddWithValue("@담당자명", If(고객담당자명, ""))
        cmd.Parameters.AddWithValue("@담당자명직급", 고객담당자명 & 직급)
        rd = cmd.ExecuteReader
        LOAD_고객담당전화번호 = ""
        If rd.Read Then
            TEL = IIf(TypeOf rd.GetValue(0) Is DBNull, "", rd.GetValue(0))
            HP = IIf(TypeOf rd.GetValue(1) Is DBNull, "", rd.GetValue(1))
            FAX = IIf(TypeOf rd.GetValue(2) Is DBNull, "", rd.GetValue(2))
            부서명 = IIf(TypeOf rd.GetValue(3) Is DBNull, "", rd.GetValue(3))
            직급 = IIf(TypeOf rd.GetValue(4) Is DBNull, "", rd.GetValue(4))
            If 직급 = "" And Len(고객담당자명) >= 4 Then
                직급 = GET_직급(고객담당자명)
            End If
            LOAD_고객담당전화번호 = TEL
        End If
        rd.Close()

    End Function
    ''' <summary>
    ''' Returns the customer name alone, or "customer/branch" when the contact's row has a 지사명 that
    ''' is not blank after trimming; e.g. customer "X" with branch " Y " gives "X/Y". An empty
    ''' customer or contact name returns the customer name at once without a query.
    ''' </summary>
    Public Function GET_거래처_지사명(ByVal 거래처명 As String, ByVal 고객담당자명 As String) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim 지사명 As String
        GET_거래처_지사명 = 거래처명
        If 거래처명 = "" Or 고객담당자명 = "" Then
            Exit Function
        End If
        SQL = "SELECT   [지사명]  FROM [담당자] WHERE [거래처명] = ? and ( [담당자명] = ? )  "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@거래처명", 거래처명)
        cmd.Parameters.AddWithValue("@담당자명", 고객담당자명)
        rd = cmd.ExecuteReader

        지사명 = ""
        If rd.Read Then
            지사명 = IIf(TypeOf rd("지사명") Is DBNull, "", rd("지사명"))
            ' Trimming first keeps a branch made only of spaces from producing "X/ ".
            PRE_LAST_SPACE_DELETE(지사명)
            If 지사명 <> "" Then
                GET_거래처_지사명 = 거래처명 & "/" & 지사명
            End If
        End If
        rd.Close()

    End Function
    ''' <summary>
    ''' Fullest contact lookup: fills phone, HP, FAX, mail, department and rank by reference and
    ''' returns the number to show.
    ''' </summary>
    Public Function LOAD_고객담당전화번호(ByVal 거래처명 As String, ByRef 고객담당자명 As String, ByRef 직급 As String, ByRef TEL As String, ByRef HP As String, ByRef FAX As String, ByRef 메일주소 As String, ByRef 부서명 As String, Optional ByVal HP_ As Boolean = False) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim 지사명 As String
        ' An empty contact name returns "" and leaves every output as the caller passed it.
        If 고객담당자명 = "" Then
            LOAD_고객담당전화번호 = ""
            Exit Function
        End If
        ' Splitting the rank off before the query lets it try both the bare name and name plus
        ' rank, so a caller passing "XY부장" with no rank matches a row stored as "XY" or as "XY부장".
        If 직급 = "" And Len(고객담당자명) >= 4 Then
            직급 = GET_직급(고객담당자명)
        End If
        ' When several rows match, only the first after ordering by 직급 descending is used.
        SQL = "SELECT   [전화번호1], [HP], [FAX],[메일주소],[지사명],[부서명], [직급] FROM [담당자] WHERE [거래처명] = ? and ( [담당자명] = ? OR [담당자명] = ? ) ORDER BY [직급] DESC"

        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
        cmd.Parameters.AddWithValue("@담당자명", 고객담당자명)
        cmd.Parameters.AddWithValue("@담당자명직급", 고객담당자명 & 직급)
        rd = cmd.ExecuteReader
        LOAD_고객담당전화번호 = ""
        지사명 = ""
        If rd.Read Then
            TEL = IIf(TypeOf rd("전화번호1") Is DBNull, "", rd("전화번호1"))
            HP = IIf(TypeOf rd("HP") Is DBNull, "", rd("HP"))
            FAX = IIf(TypeOf rd("FAX") Is DBNull, "", rd("FAX"))
            메일주소 = IIf(TypeOf rd("메일주소") Is DBNull, "", rd("메일주소"))
            지사명 = IIf(TypeOf rd("지사명") Is DBNull, "", rd("지사명"))
            부서명 = IIf(TypeOf rd("부서명") Is DBNull, "", rd("부서명"))
            ' A branch name is put in front of the department, e.g. branch B and department D give
            ' "B/D"; with no branch the department stays alone.
            If 지사명 <> "" Then
                부서명 = 지사명 & "/" & 부서명
            End If
            직급 = IIf(TypeOf rd("직급") Is DBNull, "", rd("직급"))
            If 직급 = "" And Len(고객담당자명) >= 4 Then
                직급 = GET_직급(고객담당자명)
            End If

            ' With HP_ True and a non-empty HP, the mobile number is both returned and written
            ' into TEL, so callers that show TEL see it too; otherwise TEL is returned.
            If HP_ And IIf(TypeOf rd("HP") Is DBNull, "", rd("HP")) <> "" Then
                LOAD_고객담당전화번호 = IIf(TypeOf rd("HP") Is DBNull, "", rd("HP"))
                TEL = IIf(TypeOf rd("HP") Is DBNull, "", rd("HP"))
            Else
                LOAD_고객담당전화번호 = TEL
            End If

        End If
        rd.Close()
    End Function

    ''' <summary>
    ''' Trims only space characters from both ends, in place; tabs and other white space stay. An
    ''' empty or all-space string ends as "".
    ''' </summary>
    Public Sub PRE_LAST_SPACE_DELETE(ByRef STR As String)
        While True
            If STR = "" Then
                Exit Sub
            End If
            ' The empty check above comes first because Substring on an empty string would throw.
            If STR.Substring(0, 1) <> " " Then   ' 첫번째 문자가 스페이스이면
                Exit While
            End If

            STR = STR.Substring(1, STR.Length - 1)
        End While
        While True
            If STR = "" Then
                Exit Sub
            End If
            If STR.Substring(STR.Length - 1, 1) <> " " Then  ' 마지막 문자가 스페이스이면
                Exit While
            End If
            STR = STR.Substring(0, STR.Length - 1)
        End While
    End Sub
    ''' <summary>
    ''' Splits a rank off a contact name: the first POSITION entry, in list order, that occurs after
    ''' the first character becomes the result, and 담당자명 is cut to the text before it and trimmed of
    ''' spaces. Returns "" and leaves the name untrimmed when nothing fits.
    ''' </summary>
    Public Function GET_직급(ByRef 담당자명 As String) As String
        GET_직급 = ""
        Dim LEN As Integer
        ' Longer titles come before the shorter ones they contain (부사장 before 사장, 대표이사 before 이사
        ' and 대표), so the longer one is matched first.
        Dim POSITION() As String = {"사원", "주임", "기사", "소장", "실장", "반장", "부사장", "본부장", "대리", "과장", "팀장", "차장", "부장", "대표이사", "이사", "상무", "대표", "사장", "전무", "님"}
        For ii As Integer = 0 To POSITION.GetUpperBound(0)
            If 담당자명.Contains(POSITION(ii)) Then
                LEN = InStr(담당자명, POSITION(ii))
                ' The honorific 님, last in the list, only counts at the fourth character, cutting
                ' the name to its first three: "ABC님" gives rank 님 and name "ABC", while "AB님" is
                ' passed over.
                If ii = POSITION.GetUpperBound(0) And LEN > 1 Then
                    If LEN = 4 Then
                        GET_직급 = POSITION(ii)
                        담당자명 = Mid(담당자명, 1, 3)
                        Exit For
                    Else
                        Continue For
                    End If
                ElseIf LEN > 1 Then
                    GET_직급 = POSITION(ii)
                    담당자명 = Mid(담당자명, 1, LEN - 1)
                    Exit For
                End If

            End If

        Next
        PRE_LAST_SPACE_DELETE(담당자명)
    End Function
    ''' <summary>
    ''' Adds each distinct 불만유형, with null shown as an empty item.
    ''' </summary>
    Public Sub LOAD_불만유형(ByRef COM_BOX As ComboBox)
        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        SQL = "SELECT distinct [불만유형] FROM [불만유형]"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            COM_BOX.Items.Add(IIf(TypeOf rd.GetValue(0) Is DBNull, "", rd.GetValue(0)))
        Loop
        rd.Close()
    End Sub


    ''' <summary>
    ''' Fills both combos with the same comma-split TITLE of the first 문서종류 code row.
    ''' </summary>
    Public Sub LOAD_문서종류(ByRef COM_BOX As ComboBox, ByRef COM_BOX1 As ComboBox)
        COM_BOX.Items.Clear()
        COM_BOX1.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim STR() As String
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT *  FROM CODE_T WHERE [CODE_NAME] = '문서종류' "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            STR = Split(rd("TITLE"), ",")
            For II As Integer = 0 To STR.GetUpperBound(0)
                COM_BOX.Items.Add(STR(II))
                COM_BOX1.Items.Add(STR(II))
            Next
            Exit Do
        Loop
        rd.Close()
    End Sub
    ''' <summary>
    ''' Resets the array to one empty element, then replaces it with the comma-split TITLE of the
    ''' first matching code row; with no row the caller gets a single "".
    ''' </summary>
    Public Sub LOAD_업무구분_LIST(ByRef 업무구분_STR() As String, ByRef 업무구분 As String)
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT *  FROM CODE_T WHERE [CODE_NAME] = '업무구분' and sub_name = ?"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@sub_name", If(업무구분, ""))
        rd = cmd.ExecuteReader
        ReDim 업무구분_STR(0)
        업무구분_STR(0) = ""
        Do Until rd.Read = False
            업무구분_STR = Split(rd("TITLE"), ",")
            Exit Do
        Loop

        rd.Close()
    End Sub
    ''' <summary>
    ''' Items come from the same code row as LOAD_업무구분_LIST, and the first one is selected.
    ''' </summary>
    Public Sub LOAD_업무구분(ByRef COM_BOX As ComboBox, ByRef 업무구분 As String)
        COM_BOX.Items.Clear()

        Dim rd As OleDb.OleDbDataReader
        Dim STR() As String
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT *  FROM CODE_T WHERE [CODE_NAME] = '업무구분' and sub_name = ?"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@sub_name", If(업무구분, ""))
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            STR = Split(rd("TITLE"), ",")
            For II As Integer = 0 To STR.GetUpperBound(0)
                COM_BOX.Items.Add(STR(II))
            Next
            If COM_BOX.Items.Count > 0 Then
                COM_BOX.SelectedIndex = 0
            Else
                COM_BOX.Items.Add("")
            End If
            Exit Do
        Loop

        rd.Close()
    End Sub
    ''' <summary>
    ''' Replaces the passed array with the comma-split TITLE of the code row named 빨간색처리 under 업무구분;
    ''' with no row the array is left as it came.
    ''' </summary>
    Public Sub LOAD_빨간색처리(ByRef COM_BOX() As String)
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT *  FROM CODE_T WHERE [CODE_NAME] = '업무구분' and sub_name = '빨간색처리'"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            COM_BOX = Split(rd("TITLE"), ",")
            Exit Do
        Loop
        rd.Close()
    End Sub
    ''' <summary>
    ''' CODE_NAME is used as a department name here. With SPACE an empty item comes first and the
    ''' text is cleared after loading, so nothing appears chosen.
    ''' </summary>
    Public Sub LOAD_MEM_COMBO(ByRef COM_BOX As ComboBox, ByVal CODE_NAME As String, Optional SPACE As Boolean = False)
        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT USER_NAME  FROM __USER_T where DEPT_NAME = ?  order by USER_NAME "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@DEPT_NAME", If(CODE_NAME, ""))
        rd = cmd.ExecuteReader

        COM_BOX.Items.Clear()
        If SPACE Then
            COM_BOX.Items.Add("")
        End If
        Do Until rd.Read = False
            COM_BOX.Items.Add(rd("USER_NAME"))
        Loop
        rd.Close()
        If SPACE Then
            COM_BOX.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Lists every distinct 담당자 stored on technical request rows, in ascending order.
    ''' </summary>
    Public Sub LOAD_기술_담당자_COMBO(ByRef COM_BOX As ComboBox)
        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT DISTINCT 담당자 AS 담당자  FROM __기술의뢰서_T order by 1"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        COM_BOX.Items.Clear()
        Do Until rd.Read = False
            COM_BOX.Items.Add(rd("담당자"))
        Loop
        rd.Close()
    End Sub
    ''' <summary>
    ''' Unlike LOAD_코드, this splits the SUB_NAME column of the first matching row rather than TITLE.
    ''' </summary>
    Public Sub LOAD_SUB_COMBO(ByRef COM_BOX As ComboBox, ByVal CODE_NAME As String)
        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim STR_ARRAY() As String
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT *  FROM CODE_T WHERE [CODE_NAME] = ? "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@CODE_NAME", If(CODE_NAME, ""))
        rd = cmd.ExecuteReader
        If rd.Read Then
            STR_ARRAY = Split(rd("SUB_NAME"), ",")
            COM_BOX.Items.Clear()
            For ii As Integer = 0 To STR_ARRAY.GetUpperBound(0)
                COM_BOX.Items.Add(STR_ARRAY(ii))
            Next
        End If
        rd.Close()
    End Sub
    ''' <summary>
    ''' Reads the 부서정의 row whose SUB_NAME is 부서명: TITLE gives the names and VAL0 the codes as
    ''' parallel arrays, so TITLE "A,B" with VAL0 "1,2" pairs 부서명_STR(1) = "B" with DEPT_CODE(1) =
    ''' "2". With no such row the combo is left empty and the arrays keep what they held.
    ''' </summary>
    Public Sub LOAD_부서명(ByRef COM_BOX As ComboBox, ByRef DEPT_CODE() As String, ByRef 부서명_STR() As String) ' 부서명 부서정의를 만든다.
        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand

        Dim SQL As String = "SELECT *  FROM CODE_T WHERE [CODE_NAME] = '부서정의' "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            If rd("SUB_NAME") = "부서명" Then
                부서명_STR = Split(rd("TITLE"), ",")
                COM_BOX.Items.Clear()
                DEPT_CODE = Split(rd("VAL0"), ",")
                For ii As Integer = 0 To 부서명_STR.GetUpperBound(0)
                    COM_BOX.Items.Add(부서명_STR(ii))
                Next

                Exit Do
            End If
        Loop
        rd.Close()

    End Sub
    ''' <summary>
    ''' Appends distinct non-empty product groups without clearing the combo, so items already there
    ''' stay.
    ''' </summary>
    Public Sub LOAD_거래처_업종(ByRef COM_BOX As ComboBox)

        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        SQL = "SELECT DISTINCT [제품그룹] FROM [CUST_T]"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            If TypeOf rd("제품그룹") Is DBNull Then
                Continue Do
            Else
                If rd("제품그룹") = "" Then Continue Do
                COM_BOX.Items.Add(rd("제품그룹"))
            End If
        Loop
        rd.Close()

    End Sub
    ''' <summary>
    ''' Appends CUSTOMER to the array, ignoring an empty name: the array is copied to a temporary
    ''' one and rebuilt one slot larger, so {"A","B"} plus "C" gives {"A","B","C"}. Duplicates are
    ''' not checked.
    ''' </summary>
    Public Sub ADD_CUSTOMER_LIST(ByRef CUSTOMER_LIST_() As String, ByVal CUSTOMER As String)
        If CUSTOMER = "" Then Exit Sub
        If CUSTOMER_LIST_ Is Nothing Then
            ReDim CUSTOMER_LIST_(0)
            CUSTOMER_LIST_(0) = CUSTOMER
        Else
            Dim A(CUSTOMER_LIST_.GetUpperBound(0) + 1)
            For ii As Integer = 0 To CUSTOMER_LIST_.GetUpperBound(0)
                A(ii) = CUSTOMER_LIST_(ii)
            Next
            ReDim CUSTOMER_LIST_(CUSTOMER_LIST_.GetUpperBound(0) + 1)
            For ii As Integer = 0 To CUSTOMER_LIST_.GetUpperBound(0)
                CUSTOMER_LIST_(ii) = A(ii)
            Next
            CUSTOMER_LIST_(CUSTOMER_LIST_.GetUpperBound(0)) = CUSTOMER
        End If
    End Sub
    ''' <summary>
    ''' Reloads the customer caches when CURSTOMER_ADD is not yet in CUSTOMER_LIST; a match anywhere
    ''' ends the scan without reloading, and an unloaded cache is simply loaded.
    ''' </summary>
    Public Sub READ_CUSTOME_LIST_ADDCHECK(ByVal CURSTOMER_ADD As String)
        If CUSTOMER_LIST Is Nothing Then READ_CUSTOME_LIST() : Exit Sub
        For ii As Integer = 0 To CUSTOMER_LIST.GetUpperBound(0)
            If CUSTOMER_LIST(ii) = CURSTOMER_ADD Then
                Exit For
            Else
                ' Reaching the last index without a match means the name is new.
                If ii = CUSTOMER_LIST.GetUpperBound(0) Then
                    ' All three arrays are cleared because READ_CUSTOME_LIST appends to whatever
                    ' they already hold.
                    CUSTOMER_LIST = Nothing
                    CUSTOMER_LIST_PROJECT = Nothing
                    CUSTOMER_LIST_ALL = Nothing
                    READ_CUSTOME_LIST()
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Customer name caches; Nothing means not loaded yet. CUSTOMER_LIST is filled on every load,
    ''' the other two only when AlvaVanUser is True.
    ''' </summary>
    Public CUSTOMER_LIST() As String
    Public CUSTOMER_LIST_PROJECT() As String
    Public CUSTOMER_LIST_ALL() As String
    ''' <summary>
    ''' Fills the caches by appending, so callers either clear them first, as
    ''' READ_CUSTOME_LIST_ADDCHECK does, or call only while CUSTOMER_LIST is Nothing, as LOAD_거래처
    ''' does.
    ''' </summary>
    Public Sub READ_CUSTOME_LIST()
        Dim rd As OleDb.OleDbDataReader
        Dim STR As String
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT DISTINCT 거래처 AS 거래처  FROM CUST_ALL_T ORDER BY 거래처"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        ' When AlvaVanUser is False the command above is replaced: CUSTOMER_LIST gets only
        ' customers of the current user's projects, read through PROJECT_CNN, and the sub ends
        ' after that list.
        If AlvaVanUser = False Then
            SQL = "SELECT DISTINCT customer AS 거래처 FROM _PrjInfo"
            SQL = SQL & vbCrLf & " WHERE USER_ID = ?  ORDER BY 1  "
            cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN())
            cmd.Parameters.AddWithValue("@USER_ID", USER_INFO.USER_ID & "")
        End If

        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            DATA_READ_DB(rd, "거래처", STR)
            ADD_CUSTOMER_LIST(CUSTOMER_LIST, STR)
        Loop
        rd.Close()
        If AlvaVanUser = False Then
            Exit Sub
        End If

        ' Every project customer, for CUSTOMER_LIST_PROJECT.
        SQL = "SELECT DISTINCT customer AS 거래처 FROM _PrjInfo order by 1"
        cmd = New OleDb.OleDbCommand(SQL, CNN())


        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            DATA_READ_DB(rd, "거래처", STR)
            ADD_CUSTOMER_LIST(CUSTOMER_LIST_PROJECT, STR)
        Loop
        rd.Close()

        ' Both sources combined; DISTINCT in the outer query drops names found in both, for
        ' CUSTOMER_LIST_ALL.
        SQL = "SELECT DISTINCT 거래처 AS 거래처  FROM "
        SQL += " (SELECT DISTINCT 거래처 AS 거래처  FROM CUST_ALL_T  "
        SQL += "  UNION ALL"
        SQL += "  SELECT DISTINCT customer AS 거래처 FROM _PrjInfo ) as a ORDER BY 1 "
        cmd = New OleDb.OleDbCommand(SQL, CNN())


        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            DATA_READ_DB(rd, "거래처", STR)
            ADD_CUSTOMER_LIST(CUSTOMER_LIST_ALL, STR)
        Loop
        rd.Close()


    End Sub
    ''' <summary>
    ''' Loads the caches on first use and lists one of them: CUSTOMER_LIST unless both PROJECT_ONLY
    ''' and AlvaVanUser are True, in which case PROJECT_ALL chooses CUSTOMER_LIST_ALL over
    ''' CUSTOMER_LIST_PROJECT.
    ''' </summary>
    Public Sub LOAD_거래처(ByRef COM_BOX As ComboBox, Optional ByVal PROJECT_ONLY As Boolean = False, Optional ByVal PROJECT_ALL As Boolean = False)
        If CUSTOMER_LIST Is Nothing Then
            READ_CUSTOME_LIST()
        End If
        COM_BOX.Items.Clear()
        If PROJECT_ONLY = False Or AlvaVanUser = False Then
            If Not CUSTOMER_LIST Is Nothing Then
                For ii As Integer = 0 To CUSTOMER_LIST.GetUpperBound(0)
                    COM_BOX.Items.Add(CUSTOMER_LIST(ii))
                Next
            End If
        Else
            If PROJECT_ALL Then
                If Not CUSTOMER_LIST_ALL Is Nothing Then
                    For ii As Integer = 0 To CUSTOMER_LIST_ALL.GetUpperBound(0)
                        COM_BOX.Items.Add(CUSTOMER_LIST_ALL(ii))
                    Next
                End If
            Else
                If Not CUSTOMER_LIST_PROJECT Is Nothing Then
                    For ii As Integer = 0 To CUSTOMER_LIST_PROJECT.GetUpperBound(0)
                        COM_BOX.Items.Add(CUSTOMER_LIST_PROJECT(ii))
                    Next
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Lists a customer's project names, skipping empty ones, and selects the first unless one of
    ''' the loaded names equals the combo's text.
    ''' </summary>
    Public Sub LOAD_거래처_현장명(ByRef COM_BOX As ComboBox, ByVal customer As String)
        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT DISTINCT PrjName AS PrjName  FROM  _PrjInfo WHERE customer = ?  order by 1"
        Dim STR As String
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN())
        cmd.Parameters.AddWithValue("@customer", If(customer, ""))
        rd = cmd.ExecuteReader
        Dim b As Boolean
        b = False

        Do Until rd.Read = False
            DATA_READ_DB(rd, "PrjName", STR)
            If STR = "" Then
                Continue Do
            End If
            COM_BOX.Items.Add(STR)
            If STR = COM_BOX.Text Then
                b = True
            End If
        Loop
        rd.Close()
        If b = False And COM_BOX.Items.Count > 0 Then
            COM_BOX.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Lists distinct product groups, null as empty, then sets the text to one fixed group.
    ''' </summary>
    Public Sub LOAD_거래처_GROUP(ByRef COM_BOX As ComboBox)
        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT DISTINCT 제품그룹 as 제품그룹  FROM      CUST_T"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            COM_BOX.Items.Add(IIf(TypeOf rd.GetValue(0) Is DBNull, "", rd.GetValue(0)))
        Loop
        rd.Close()
        COM_BOX.Text = "공조"
    End Sub
    ''' <summary>
    ''' Lists distinct non-empty 발주처 names of orders: all of them for "전체", otherwise only those
    ''' written by 담당자.
    ''' </summary>
    Public Sub LOAD_거래처_주문서(ByRef COM_BOX As ComboBox, Optional 담당자 As String = "전체")
        COM_BOX.Items.Clear()
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String = "SELECT DISTINCT [발주처] as 거래처 FROM [주문서]  "
        If 담당자 <> "전체" Then
            SQL += " WHERE 작성자 = ?"
        End If
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        If 담당자 <> "전체" Then
            cmd.Parameters.AddWithValue("@작성자", If(담당자, ""))
        End If
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            If TypeOf rd.GetValue(0) Is DBNull Then
                SQL = "1"
            ElseIf rd.GetValue(0) = "" Then
                SQL = "2"
            Else
                COM_BOX.Items.Add(rd.GetValue(0))
            End If

        Loop
        rd.Close()
    End Sub

    ''' <summary>
    ''' True for two users fixed by name in the code, or for anyone whose department is exactly 영업부.
    ''' </summary>
    Public Function GET_영업부() As Boolean
        GET_영업부 = False
        If USER_INFO.USER_NAME = "홍길동" Or USER_INFO.USER_NAME = "김철수" Or USER_INFO.DEPT_NAME = "영업부" Then
            GET_영업부 = True
        End If
    End Function
    ''' <summary>
    ''' Lists the same sales staff as LOAD_사내담당자 with 영업담당 but without the USE_FLAG filter; returns
    ''' True once filled and False when the query fails.
    ''' </summary>
    Public Function SET_영업부(ByRef COM_BOX As ComboBox) As Boolean
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        SET_영업부 = False
        On Error GoTo 에러
        COM_BOX.Items.Clear()
        SQL = "SELECT USER_NAME  FROM __USER_T where DEPT_NAME LIKE '%영업%' or USER_NAME = '홍길동' or USER_NAME = '김철수'  order by USER_NAME "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader

        Do Until rd.Read = False
            COM_BOX.Items.Add(rd("USER_NAME"))
        Loop
        rd.Close()
        SET_영업부 = True
에러:
        If Err.Number <> 0 Then
        End If
    End Function


    ''' <summary>
    ''' Refreshes _부서명부_REC from the logged-in user and the PC name, then returns the user name;
    ''' Login is not read.
    ''' </summary>
    Public Function GET_성명(Optional ByVal Login As Boolean = False) As String
        _부서명부_REC.부서명 = USER_INFO.DEPT_NAME
        _부서명부_REC.성명 = USER_INFO.USER_NAME
        _부서명부_REC.직급 = USER_INFO.POSITION
        _부서명부_REC.휴대폰 = USER_INFO.HP
        _부서명부_REC.이메일 = USER_INFO.MAIL_ADDR
        _부서명부_REC.컴퓨터이름 = MY_PC_NAME
        GET_성명 = _부서명부_REC.성명
    End Function
    ''' <summary>
    ''' Same refresh; the 성명 argument is not read and the logged-in user's name is returned.
    ''' </summary>
    Public Function GET_성명(ByVal 성명 As String) As String
        _부서명부_REC.부서명 = USER_INFO.DEPT_NAME
        _부서명부_REC.성명 = USER_INFO.USER_NAME
        _부서명부_REC.직급 = USER_INFO.POSITION
        _부서명부_REC.휴대폰 = USER_INFO.HP
        _부서명부_REC.이메일 = USER_INFO.MAIL_ADDR
        _부서명부_REC.컴퓨터이름 = MY_PC_NAME
        GET_성명 = _부서명부_REC.성명
    End Function
    ''' <summary>
    ''' Same refresh, returning name and rank joined by a space.
    ''' </summary>
    Public Function GET_직급() As String
        _부서명부_REC.부서명 = USER_INFO.DEPT_NAME
        _부서명부_REC.성명 = USER_INFO.USER_NAME
        _부서명부_REC.직급 = USER_INFO.POSITION
        _부서명부_REC.휴대폰 = USER_INFO.HP
        _부서명부_REC.이메일 = USER_INFO.MAIL_ADDR
        _부서명부_REC.컴퓨터이름 = MY_PC_NAME
        GET_직급 = _부서명부_REC.성명 & " " & _부서명부_REC.직급
    End Function
    ''' <summary>
    ''' Same refresh, returning the department.
    ''' </summary>
    Public Function GET_부서명() As String
        GET_부서명 = ""
        _부서명부_REC.부서명 = USER_INFO.DEPT_NAME
        _부서명부_REC.성명 = USER_INFO.USER_NAME
        _부서명부_REC.직급 = USER_INFO.POSITION
        _부서명부_REC.휴대폰 = USER_INFO.HP
        _부서명부_REC.이메일 = USER_INFO.MAIL_ADDR
        _부서명부_REC.컴퓨터이름 = MY_PC_NAME
        GET_부서명 = _부서명부_REC.부서명
    End Function
    ''' <summary>
    ''' Next shared document number for a kind and department: the highest 문서번호 compared greater
    ''' than the yyMM text, plus one, as seven digits, e.g. 1234567 becomes 1234568; with no such
    ''' row, yyMM followed by 001.
    ''' </summary>
    Public Function GET_공용문서번호(문서종류 As String, 부서명 As String) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String

        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        On Error GoTo 에러
        SQL = "SELECT  [문서번호] FROM [공용문서관리] where  [문서번호] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' AND [문서종류] = ?"
        SQL = SQL & " AND [부서명] = ? "
        SQL = SQL & " order by [문서번호] desc "


        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@문서종류", If(문서종류, ""))
        cmd.Parameters.AddWithValue("@부서명", If(부서명, ""))
        rd = cmd.ExecuteReader

        If rd.Read Then
            Dim RT As Integer
            ' Val reads the leading digits of the stored text; a null value counts as 0.
            RT = Val(IIf(TypeOf rd.GetValue(0) Is DBNull, "0", rd.GetValue(0)))
            RT += 1
            RT_STR = Format(RT, "0000000")
        Else
            RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET_공용문서번호 = RT_STR
    End Function
    ''' <summary>
    ''' Next REV for a shared document: the highest stored REV plus one, or "1" when the number has
    ''' no row. On an error the open reader is closed before returning.
    ''' </summary>
    Public Function GET_공용문서_REV번호(문서종류 As String, 부서명 As String, 문서번호 As String) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        GET_공용문서_REV번호 = "1"

        On Error GoTo 에러
        SQL = "SELECT  [REV] FROM [공용문서관리] where  [문서번호] = ? AND [문서종류] = ? "
        SQL = SQL & " AND [부서명] = ? "

        SQL = SQL & " order by [REV] desc "

        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@문서번호", If(문서번호, ""))
        cmd.Parameters.AddWithValue("@문서종류", If(문서종류, ""))
        cmd.Parameters.AddWithValue("@부서명", If(부서명, ""))
        rd = cmd.ExecuteReader
        GET_공용문서_REV번호 = "1"

        If rd.Read Then
            Dim RT As Integer
            RT = Val(IIf(TypeOf rd.GetValue(0) Is DBNull, "0", rd.GetValue(0)))
            RT += 1
            GET_공용문서_REV번호 = RT
        Else
            GET_공용문서_REV번호 = "1"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
            If rd IsNot Nothing AndAlso Not rd.IsClosed Then rd.Close()
        End If

    End Function
    ''' <summary>
    ''' Next technical request number: yyMMdd plus a two-digit counter. A top number shorter than
    ''' eight digits is multiplied by ten first, e.g. 1234567 becomes 12345670 and then 12345671; an
    ''' eight-digit one just gains one, 12345601 becoming 12345602.
    ''' </summary>
    Public Function GET___기술의뢰서_T() As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "01"
        On Error GoTo 에러
        SQL = "SELECT  [접수번호] FROM [__기술의뢰서_T] where  [접수번호] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "%' order by [접수번호] desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        If rd.Read Then
            Dim RT As Integer
            RT = Val(IIf(TypeOf rd.GetValue(0) Is DBNull, "0", rd.GetValue(0)))
            If CStr(RT).Length < 8 Then
                RT = RT * 10
            End If
            RT += 1
            RT_STR = Format(RT, "00000000")
        Else
            RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "01"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET___기술의뢰서_T = RT_STR
    End Function
    ''' <summary>
    ''' Same numbering as GET___기술의뢰서_T, over __LOAD_LIST_MASTER_T.
    ''' </summary>
    Public Function GET___LOAD_LIST_MASTER_T() As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "01"
        On Error GoTo 에러
        SQL = "SELECT  [접수번호] FROM [__LOAD_LIST_MASTER_T] where  [접수번호] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "%' order by [접수번호] desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        If rd.Read Then
            Dim RT As Integer
            RT = Val(IIf(TypeOf rd.GetValue(0) Is DBNull, "0", rd.GetValue(0)))
            If CStr(RT).Length < 8 Then
                RT = RT * 10
            End If
            RT += 1
            RT_STR = Format(RT, "00000000")
        Else
            RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "01"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET___LOAD_LIST_MASTER_T = RT_STR
    End Function
    ''' <summary>
    ''' Next quote number: the highest 견적서번호 compared greater than the yyMM text, plus one, as seven
    ''' digits; yyMM001 when none.
    ''' </summary>
    Public Function GET_견적서번호() As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        On Error GoTo 에러
        SQL = "SELECT  [견적서번호] FROM [견적서관리] where  [견적서번호] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' order by [견적서번호] desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader

        If rd.Read Then
            Dim RT As Integer
            RT = Val(IIf(TypeOf rd.GetValue(0) Is DBNull, "0", rd.GetValue(0)))
            RT += 1
            RT_STR = Format(RT, "0000000")
        Else
            RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET_견적서번호 = RT_STR
    End Function
    ''' <summary>
    ''' Deletes the rows of TABLE_NAME selected by WHERE, SQL text inserted as it is and also shown
    ''' in the question. Returns False when the user answers No or the command fails, True
    ''' otherwise; MSG_BOX False skips both the question and the success message.
    ''' </summary>
    Public Function DELETE_일련번호(ByVal TABLE_NAME As String, ByVal WHERE As String, Optional MSG_BOX As Boolean = True) As Boolean
        On Error GoTo ERR_
        Dim RT_STR As String = ""
        DELETE_일련번호 = False

        If MSG_BOX = True Then
            If MsgBox(WHERE + Chr(13) + Chr(10) + "삭제 하시겠습니까?", MsgBoxStyle.YesNo, "삭제등록") = MsgBoxResult.No Then
                Exit Function
            End If
        End If
        Dim SQL As String
        SQL = "DELETE  FROM " & TABLE_NAME & " where  " & WHERE
        Dim cmd As OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.ExecuteNonQuery()
        If MSG_BOX = True Then
            MsgBox("정상적으로 삭제 되었습니다.", MsgBoxStyle.OkOnly)
        End If
        DELETE_일련번호 = True

ERR_:
        If Err.Number <> 0 Then
            DELETE_일련번호 = False
            MY_MSGBOX("Error Modul Name" + vbCrLf + CStr(DELETE_일련번호), "", "")
        End If
    End Function
    ''' <summary>
    ''' Eight-digit daily number for any table and field, both inserted into the SQL as given: the
    ''' highest value compared greater than the yyMMdd text, plus one, or yyMMdd01 when none.
    ''' </summary>
    Public Function GET_일련번호(ByVal TABLE_NAME As String, ByVal FIELD_NAME As String) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        On Error GoTo 에러
        SQL = "SELECT  " & FIELD_NAME & " FROM " & TABLE_NAME & " where  " & FIELD_NAME & " > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "%' order by " + FIELD_NAME + " desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        If rd.Read Then
            Dim RT As Integer
            RT = Val(IIf(TypeOf rd.GetValue(0) Is DBNull, "0", rd.GetValue(0)))
            RT += 1
            RT_STR = Format(RT, "00000000")
        Else
            RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "01"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET_일련번호 = RT_STR
    End Function
    ''' <summary>
    ''' Next quote revision: each row's Revision plus one, keeping the largest above 1 as two
    ''' digits; rows with 0 and 2 give "03", and no rows or only 0 give "01".
    ''' </summary>
    Public Function GET_견적서_REV번호(ByVal 견적서번호 As String) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim REV_Max, REV_Cur As Integer
        GET_견적서_REV번호 = "01"

        On Error GoTo 에러

        SQL = "SELECT  [견적서번호], [Revision] FROM [견적서관리] where  [견적서번호] = ? order by [Revision] desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@견적서번호", If(견적서번호, ""))
        rd = cmd.ExecuteReader
        REV_Max = 1
        GET_견적서_REV번호 = "01"

        Do Until rd.Read = False
            REV_Cur = Val(IIf(TypeOf rd.GetValue(1) Is DBNull, "0", rd.GetValue(1)))
            REV_Cur += 1
            If REV_Cur > REV_Max Then
                REV_Max = REV_Cur
                GET_견적서_REV번호 = Format(REV_Max, "00")
            End If
        Loop
        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
    End Function

    ''' <summary>
    ''' Next complaint 접수번호, using the monthly seven-digit pattern of GET_견적서번호.
    ''' </summary>
    Public Function GET_접수번호_NEW() As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        On Error GoTo 에러
        SQL = "SELECT  [접수번호] FROM [고객불만_T] where  [접수번호] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' order by [접수번호] desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader

        If rd.Read Then
            Dim RT As Integer
            RT = Val(IIf(TypeOf rd.GetValue(0) Is DBNull, "0", rd.GetValue(0)))
            RT += 1
            RT_STR = Format(RT, "0000000")
        Else
            RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET_접수번호_NEW = RT_STR
    End Function
    ''' <summary>
    ''' Next purchase order number: the daily eight-digit pattern, adding one to the top number
    ''' without the scaling step of GET___기술의뢰서_T.
    ''' </summary>
    Public Function GET_발주번호() As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "01"
        On Error GoTo 에러
        SQL = "SELECT  [발주번호] FROM [__구매_발주_MASTER_T] where  [발주번호] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "%' order by [발주번호] desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        If rd.Read Then
            Dim RT As Integer
            RT = Val(rd.GetValue(0))
            RT += 1
            RT_STR = Format(RT, "00000000")
        Else
            RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "01"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET_발주번호 = RT_STR
    End Function
    ''' <summary>
    ''' Highest REVISION of the order plus one as two digits, so 0 gives "01" and 4 gives "05"; "01"
    ''' when the order has no row.
    ''' </summary>
    Public Function GET_발주번호_REVISION(ByVal 발주번호 As String) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "01"
        On Error GoTo 에러
        SQL = "SELECT  [REVISION] FROM [__구매_발주_MASTER_T] where  [발주번호] = ? order by [REVISION] desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@발주번호", If(발주번호, ""))
        rd = cmd.ExecuteReader
        If rd.Read Then
            Dim RT As Integer
            RT = Val(rd("REVISION"))
            RT += 1
            RT_STR = Format(RT, "00")
        Else
            RT_STR = "01"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET_발주번호_REVISION = RT_STR
    End Function
    ''' <summary>
    ''' Next QA error number, monthly seven-digit pattern.
    ''' </summary>
    Public Function GET_ERROR_NO() As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        On Error GoTo 에러
        SQL = "SELECT  [ERROR_NO] FROM [_J_QA_ERROR_T] where  [ERROR_NO] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' order by [ERROR_NO] desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        If rd.Read Then
            Dim RT As Integer
            RT = Val(rd.GetValue(0))
            RT += 1
            RT_STR = Format(RT, "0000000")
        Else
            RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET_ERROR_NO = RT_STR
    End Function
    ''' <summary>
    ''' Next order number, monthly seven-digit pattern; 계약매출_SUM groups orders by the first two and
    ''' four characters of these numbers.
    ''' </summary>
    Public Function GET_주문서번호() As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        On Error GoTo 에러
        SQL = "SELECT  [주문서번호] FROM [주문서] where  [주문서번호] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' order by [주문서번호] desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader

        If rd.Read Then
            Dim RT As Integer
            RT = Val(rd.GetValue(0))
            RT += 1
            RT_STR = Format(RT, "0000000")
        Else
            RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET_주문서번호 = RT_STR
    End Function
    ''' <summary>
    ''' Next design sheet number, monthly seven-digit pattern.
    ''' </summary>
    Public Function GET_설계서번호() As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim RT_STR As String
        RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        On Error GoTo 에러
        SQL = "SELECT  [설계서번호] FROM [_NS_DESIGN_T] where  [설계서번호] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' order by [설계서번호] desc "
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader

        If rd.Read Then
            Dim RT As Integer
            RT = Val(rd.GetValue(0))
            RT += 1
            RT_STR = Format(RT, "0000000")
        Else
            RT_STR = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        End If

        rd.Close()
에러:
        If Err.Number <> 0 Then
        End If
        GET_설계서번호 = RT_STR
    End Function

    Public Sub REG_고객전화번호(ByVal 거래처 As String, ByVal 고객담당자 As String, ByVal 직급 As String, ByVal TEL As String, ByVal FAX As String, ByVal HP As String, ByVal 메일주소 As String, ByRef 부서명 As String)
    End Sub
    ''' <summary>
    ''' Builds the contract, sales, delivery and collection summary from the ERP sales function for
    ''' one year: YY "00" means the current year, and the two digits are prefixed with "20". The
    ''' first query sums the whole year, the second only its current month, and each part shows
    ''' month/year. MODE and ERP are not read.
    ''' </summary>
    Public Function 계약매출_SUM_ERP(Optional MODE As Integer = 0, Optional YY As String = "00", Optional ERP As Boolean = False) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim MM_ As String
        Dim YY_ As String
        계약매출_SUM_ERP = ""
        On Error GoTo 에러
        If YY = "00" Then
            YY_ = Date.Now.ToString("yy")
        Else
            YY_ = YY
        End If
        YY_ = "20" & YY_
        MM_ = Date.Now.ToString("MM")
        Dim CONT_SUM, CONT_SUM_YY, SALE_SUM, SALE_SUM_YY, COLL_SUM, COLL_SUM_YY, DELI_SUM, DELI_SUM_YY As Double
        SQL = "SELECT SUM(CONT) AS CONT, SUM(SALE)  AS SALE, SUM(COLL)  AS COLL, SUM(DELI)  AS DELI FROM [DORRIVIO].[dbo].[VIEW_ERP_SALES_SUM_T] (?)"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@YY", YY_)
        rd = cmd.ExecuteReader
        ' Sums stay 0 when a query returns no row.
        If rd.Read Then
            CONT_SUM = Val(rd("CONT"))
            SALE_SUM = Val(rd("SALE"))
            COLL_SUM = Val(rd("COLL"))
            DELI_SUM = Val(rd("DELI"))
        End If
        rd.Close()

        ' The year goes to the function and YYYYMM to the WHERE clause, in placeholder order.
        SQL = "SELECT SUM(CONT) AS CONT, SUM(SALE)  AS SALE, SUM(COLL)  AS COLL, SUM(DELI)  AS DELI FROM [DORRIVIO].[dbo].[VIEW_ERP_SALES_SUM_T] (?) WHERE YYMM = ?"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@YY", YY_)
        cmd.Parameters.AddWithValue("@YYMM", YY_ & MM_)
        rd = cmd.ExecuteReader
        If rd.Read Then
            CONT_SUM_YY = Val(rd("CONT"))
            SALE_SUM_YY = Val(rd("SALE"))
            COLL_SUM_YY = Val(rd("COLL"))
            DELI_SUM_YY = Val(rd("DELI"))
        End If
        ' Format with only # placeholders turns a zero sum into empty text, so a part can read
        ' "계약(/1,234)".
        rd.Close()

        계약매출_SUM_ERP = "계약(" & Format(CONT_SUM_YY, "##,###") & "/" & Format(CONT_SUM, "##,###") & ")  "
        계약매출_SUM_ERP += "매출(" & Format(SALE_SUM_YY, "##,###") & "/" & Format(SALE_SUM, "##,###") & ") "
        계약매출_SUM_ERP += "출고(" & Format(DELI_SUM_YY, "##,###") & "/" & Format(DELI_SUM, "##,###") & ") "
        계약매출_SUM_ERP += "수금(" & Format(COLL_SUM_YY, "##,###") & "/" & Format(COLL_SUM, "##,###") & ") "
        계약매출_SUM_ERP += "(월/년누계)"

에러:
        If Err.Number <> 0 Then
        End If
    End Function
    ''' <summary>
    ''' Order-based summary: month and year contract totals including each order's 예상금액, month and
    ''' year sales totals from delivered and invoiced lines, and an outstanding amount; with ERP
    ''' True the ERP summary is returned instead. YY "00" means the current year as two digits,
    ''' matched against the first characters of order numbers and invoice dates.
    ''' </summary>
    Public Function 계약매출_SUM(Optional MODE As Integer = 0, Optional YY As String = "00", Optional ERP As Boolean = False) As String
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        Dim MM_ As String
        Dim YY_ As String
        Dim 계약_SUM, 매출_SUM As Double
        계약매출_SUM = ""
        If ERP Then
            Return 계약매출_SUM_ERP(MODE, YY, ERP)
        End If
        On Error GoTo 에러
        If YY = "00" Then
            YY_ = Date.Now.ToString("yy")
        Else
            YY_ = YY
        End If
        MM_ = Date.Now.ToString("MM")
        Dim SUM_D As Double
        ' Line amounts are net of VAT: a line with 부가세 = 1 is divided by 1.1, so 2 × 110 gives
        ' 200. Cancelled orders and cancelled lines are left out, and this all-time total becomes
        ' 계약_SUM.
        SQL = "SELECT Sum([수량]*[단가]/(case when [부가세]=1 then 1.1 else 1 end )) AS 금액"
        SQL = SQL & " FROM 주문서 INNER JOIN 주문서리스트 ON 주문서.주문서번호 = 주문서리스트.주문서번호"
        SQL = SQL & " WHERE(((주문서.주문취소) = 0) And ((주문서리스트.주문취소) = 0))"

        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        SUM_D = 0
        With rd
            If .Read Then
                If TypeOf .GetValue(.GetOrdinal("금액")) Is DBNull Then
                    SUM_D = 0
                Else
                    SUM_D = .GetValue(.GetOrdinal("금액"))
                End If

                계약_SUM = CLng(SUM_D)
                If MODE = 1 Then
                    계약_SUM = CLng(SUM_D)
                End If


            End If
        End With
        rd.Close()
        ' All-time total of delivered lines with an invoice date, for 매출_SUM; the outstanding
        ' amount at the end is 계약_SUM minus this.
        SQL = "SELECT Sum([수량]*[단가]/(case when [부가세]=1 then 1.1 else 1 end )) AS 금액"
        SQL = SQL & " FROM 주문서 INNER JOIN 주문서리스트 ON 주문서.주문서번호 = 주문서리스트.주문서번호"
        SQL = SQL & " WHERE(((주문서리스트.납기완료) = 1) And ((주문서리스트.계산서일자) Is Not Null) And ((주문서.주문취소) = 0) And ((주문서리스트.주문취소) = 0))"

        cmd = New OleDb.OleDbCommand(SQL, CNN())
        rd = cmd.ExecuteReader
        SUM_D = 0
        With rd
            If .Read Then
                If TypeOf .GetValue(.GetOrdinal("금액")) Is DBNull Then
                    SUM_D = 0
                Else
                    SUM_D = .GetValue(.GetOrdinal("금액"))
                End If

                매출_SUM = CLng(SUM_D)
                If MODE = 1 Then
                    매출_SUM = CLng(SUM_D)
                End If

            End If
        End With
        rd.Close()

        계약년 = "0"
        계약월 = "0"
        매출년 = "0"
        매출월 = "0"


        ' 계약년


        SQL = "SELECT Left([주문서].[주문서번호],2) AS YM, Sum([수량]*[단가]/(case when [부가세]=1 then 1.1 else 1 end )) AS 금액"
        ' The year contract total groups by the first two characters of the order number, which
        ' the order numbering starts with yy; HAVING keeps only that year and a positive sum.
        SQL = SQL & " FROM 주문서 INNER JOIN 주문서리스트 ON 주문서.주문서번호 = 주문서리스트.주문서번호"
        SQL = SQL & " WHERE(((주문서.주문취소) = 0) And ((주문서리스트.주문취소) = 0))"
        SQL = SQL & " GROUP BY Left([주문서].[주문서번호],2)"
        SQL = SQL & " HAVING(((Left([주문서].[주문서번호], 2)) = ?) And ((Sum([수량] * [단가] / (case when [부가세]=1 then 1.1 else 1 end ))) > 0))"
        SQL = SQL & " ORDER BY Left([주문서].[주문서번호],2);"

        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@YY", If(YY_, ""))
        rd = cmd.ExecuteReader
        SUM_D = 0
        With rd
            If .Read Then
                If TypeOf .GetValue(.GetOrdinal("금액")) Is DBNull Then
                    SUM_D = 0
                Else
                    SUM_D = .GetValue(.GetOrdinal("금액"))
                End If

                계약년 = Format(CLng(SUM_D), "###,###,###,##0")
                If MODE = 1 Then
                    계약년 = Format(CLng(SUM_D), "###,###,###,##0")


                End If

            End If
        End With
        rd.Close()

        ' 계약년 PLUS


        SQL = "SELECT     주문서번호, 예상금액  FROM         주문서  WHERE     (LEN(예상금액) > 1)"
        SQL = SQL & "AND Left([주문서].[주문서번호], 2)  = ?"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@YY", If(YY_, ""))

        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            Dim 예상금액 As String
            예상금액 = rd("예상금액")
            SUM_D += Val(예상금액.Replace(",", ""))
        Loop
        rd.Close()
        계약년 = Format(CLng(SUM_D), "###,###,###,##0")
        If MODE = 1 Then
            계약년 = Format(CLng(SUM_D), "###,###,###,##0")


        End If

        ' 계약월

        SQL = "SELECT Left([주문서].[주문서번호],4) AS YM, Sum([수량]*[단가]/(case when [부가세]=1 then 1.1 else 1 end )) AS 금액"
        ' Month contract total, same as the year one but on the first four characters, yyMM.
        SQL = SQL & " FROM 주문서 INNER JOIN 주문서리스트 ON 주문서.주문서번호 = 주문서리스트.주문서번호"
        SQL = SQL & " WHERE(((주문서.주문취소) = 0) And ((주문서리스트.주문취소) = 0))"
        SQL = SQL & " GROUP BY Left([주문서].[주문서번호],4)"
        SQL = SQL & " HAVING(((Left([주문서].[주문서번호], 4)) = ?) And ((Sum([수량] * [단가] / (case when [부가세]=1 then 1.1 else 1 end ))) > 0))"
        SQL = SQL & " ORDER BY Left([주문서].[주문서번호],4);"

        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@YYMM", YY_ & MM_)
        rd = cmd.ExecuteReader
        SUM_D = 0
        With rd
            If .Read = True Then
                If TypeOf .GetValue(.GetOrdinal("금액")) Is DBNull Then
                    SUM_D = 0
                Else
                    SUM_D = .GetValue(.GetOrdinal("금액"))
                End If

                계약월 = Format(CLng(SUM_D), "###,###,###,##0")
                If MODE = 1 Then
                    계약월 = Format(CLng(SUM_D), "###,###,###,##0")

                End If

            End If
        End With
        rd.Close()

        ' Adds the month's expected amounts in the same way.
        SQL = "SELECT     주문서번호, 예상금액  FROM         주문서  WHERE     (LEN(예상금액) > 1)"
        SQL = SQL & "AND Left([주문서].[주문서번호], 4)  = ?"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@YYMM", YY_ & MM_)

        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            Dim 예상금액 As String
            예상금액 = rd("예상금액")
            SUM_D += Val(예상금액.Replace(",", ""))
        Loop
        rd.Close()
        계약월 = Format(CLng(SUM_D), "###,###,###,##0")
        If MODE = 1 Then
            계약월 = Format(CLng(SUM_D), "###,###,###,##0")

        End If

        ' 매출년
        SQL = "SELECT Left([주문서리스트].[계산서일자],2) AS YM, Sum([수량]*[단가]/(case when [부가세]=1 then 1.1 else 1 end )) AS 금액"
        ' Year sales total by the first two characters of 계산서일자; the result is only written when a
        ' row is read.
        SQL = SQL & " FROM 주문서 INNER JOIN 주문서리스트 ON 주문서.주문서번호 = 주문서리스트.주문서번호"
        SQL = SQL & " WHERE(((주문서리스트.납기완료) = 1) And ((주문서리스트.계산서일자) Is Not Null) And ((주문서.주문취소) = 0) And ((주문서리스트.주문취소) = 0))"
        SQL = SQL & " GROUP BY Left([주문서리스트].[계산서일자],2)"
        SQL = SQL & " HAVING(((Left([주문서리스트].[계산서일자], 2)) = ?) And ((Sum([수량] * [단가] / (case when [부가세]=1 then 1.1 else 1 end ))) > 0))"
        SQL = SQL & " ORDER BY Left([주문서리스트].[계산서일자],2);"

        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@YY", If(YY_, ""))
        rd = cmd.ExecuteReader
        With rd
            If .Read Then
                If TypeOf .GetValue(.GetOrdinal("금액")) Is DBNull Then
                    SUM_D = 0
                Else
                    SUM_D = .GetValue(.GetOrdinal("금액"))
                End If

                매출년 = Format(CLng(SUM_D), "###,###,###,##0")
                If MODE = 1 Then
                    매출년 = Format(CLng(SUM_D), "###,###,###,##0")
                End If

            End If
        End With
        rd.Close()

        ' 매출월
        SQL = "SELECT Sum([수량]*[단가]/(case when [부가세]=1 then 1.1 else 1 end )) AS 금액"
        SQL = SQL & " FROM 주문서 INNER JOIN 주문서리스트 ON 주문서.주문서번호 = 주문서리스트.주문서번호"
        ' Month sales total: the first four characters of 계산서일자 are compared by LIKE with yyMM,
        ' which has no wildcard, so the test works as equality.
        SQL = SQL & " WHERE(((주문서리스트.납기완료) = 1) And ((주문서리스트.계산서일자) Is Not Null) And ((주문서.주문취소) = 0) And ((주문서리스트.주문취소) = 0)) and ((Left([주문서리스트].[계산서일자],4)) Like ?)"


        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@YYMM", YY_ & MM_)
        rd = cmd.ExecuteReader
        With rd
            If .Read Then
                If TypeOf .GetValue(.GetOrdinal("금액")) Is DBNull Then
                    SUM_D = 0
                Else
                    SUM_D = .GetValue(.GetOrdinal("금액"))
                End If

                매출월 = Format(CLng(SUM_D), "###,###,###,##0")
                If MODE = 1 Then
                    매출월 = Format(CLng(SUM_D), "###,###,###,##0")


                End If

            End If
        End With
        rd.Close()

        계약매출_SUM = "계약(" & 계약월 & "/" & 계약년 & ") " & "매출(" & 매출월 & "/" & 매출년 & ") " & "미납" & Format(CLng(계약_SUM - 매출_SUM), "###,###,###,##0") & "(월/년누계)"
에러:
        If Err.Number <> 0 Then
        End If

    End Function
    ''' <summary>
    ''' Overload with the grid first; it only swaps the argument order for the routine below.
    ''' </summary>
    Public Sub Grid_Data(DataGridView As DataGridView, ByRef RETURN_STR As String, ByVal COL_STR As String, Optional Row As Integer = -1)
        Grid_Data(RETURN_STR, DataGridView, COL_STR, Row)
    End Sub
    ''' <summary>
    ''' Returns a cell of the named column as text, Row -1 meaning the current row. A null cell
    ''' gives a default by the column's ValueType: "" for text, today as yyyyMMdd for dates, "0" for
    ''' numbers. An error leaves whatever was set so far.
    ''' </summary>
    Public Function GRID_DATA_STR(DataGridView As DataGridView, ByVal COL_STR As String, Optional Row As Integer = -1) As String
        On Error GoTo ERROR_
        Dim Col As Integer
        GRID_DATA_STR = ""
        Col = DataGridView.Columns.Item(COL_STR).Index
        If Col < 0 Then
            Exit Function
        End If
        If Row = -1 Then Row = DataGridView.CurrentRow.Index
        Dim ValueType_ As String
        ValueType_ = DataGridView.Columns.Item(COL_STR).ValueType.ToString
        If ValueType_.Contains("String") Then
            GRID_DATA_STR = ""
        ElseIf ValueType_.Contains("Date") Then
            GRID_DATA_STR = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00")
        ElseIf ValueType_.Contains("Double") Then
            GRID_DATA_STR = 0
        ElseIf ValueType_.Contains("Single") Then
            GRID_DATA_STR = 0
        ElseIf ValueType_.Contains("Integer") Then
            GRID_DATA_STR = 0
        ElseIf ValueType_.Contains("Int32") Then
            GRID_DATA_STR = 0
        ElseIf ValueType_.Contains("Long") Then
            GRID_DATA_STR = 0
        ElseIf ValueType_.Contains("Boolean") Then
            ' Boolean columns return "1" or "0" at once, before the null check below, so a true
            ' cell gives "1".
            GRID_DATA_STR = "FALSE"
            If DataGridView.Item(Col, Row).Value Then
                Return 1
            Else
                Return 0
            End If
        End If
        If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
        Else
            GRID_DATA_STR = DataGridView.Item(Col, Row).Value
        End If
ERROR_:
        If Err.Number <> 0 Then
        End If
    End Function
    ''' <summary>
    ''' Same as GRID_DATA_STR but writes into RETURN_STR, and a Boolean cell comes back as its own
    ''' text, with "FALSE" for a null one.
    ''' </summary>
    Public Sub Grid_Data(ByRef RETURN_STR As String, DataGridView As DataGridView, ByVal COL_STR As String, Optional Row As Integer = -1)
        On Error GoTo ERROR_
        Dim Col As Integer
        Col = DataGridView.Columns.Item(COL_STR).Index
        If Col < 0 Then
            Exit Sub
        End If
        If Row = -1 Then Row = DataGridView.CurrentRow.Index
        Dim ValueType_ As String
        ValueType_ = DataGridView.Columns.Item(COL_STR).ValueType.ToString
        If ValueType_.Contains("String") Then
            RETURN_STR = ""
        ElseIf ValueType_.Contains("Date") Then
            RETURN_STR = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00")
        ElseIf ValueType_.Contains("Double") Then
            RETURN_STR = 0
        ElseIf ValueType_.Contains("Single") Then
            RETURN_STR = 0
        ElseIf ValueType_.Contains("Integer") Then
            RETURN_STR = 0
        ElseIf ValueType_.Contains("Int32") Then
            RETURN_STR = 0
        ElseIf ValueType_.Contains("Long") Then
            RETURN_STR = 0
        ElseIf ValueType_.Contains("Boolean") Then
            RETURN_STR = "FALSE"
        End If
        If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
        Else
            RETURN_STR = DataGridView.Item(Col, Row).Value
        End If
ERROR_:
        If Err.Number <> 0 Then
        End If
    End Sub
    Public Sub Grid_Set_Data(DataGridView As DataGridView, ByRef SETTING_STR As String, ByVal COL_STR As String, Optional Row As Integer = -1)
        Grid_Set_Data(SETTING_STR, DataGridView, COL_STR, Row)
    End Sub
    ''' <summary>
    ''' Writes SETTING_STR into the named column of the row, Row -1 meaning the current row.
    ''' </summary>
    Public Sub Grid_Set_Data(ByRef SETTING_STR As String, DataGridView As DataGridView, ByVal COL_STR As String, Optional Row As Integer = -1)
        Dim Col As Integer
        Col = DataGridView.Columns.Item(COL_STR).Index
        If Col < 0 Then
            Exit Sub
        End If
        If Row = -1 Then Row = DataGridView.CurrentRow.Index
        DataGridView.Item(Col, Row).Value = SETTING_STR
    End Sub


    ''' <summary>
    ''' Writes a value chosen by the runtime type name of SETTING_OBJ: the Text of labels, text
    ''' boxes, combo boxes and date pickers, the Checked state of a check box, and Boolean, String,
    ''' Double, Single and Int32 values as they are. Other types write nothing, and SETTING_OBJ must
    ''' not be Nothing since its type is read.
    ''' </summary>
    Public Sub Grid_Set_Data(ByRef SETTING_OBJ As Object, DataGridView As DataGridView, ByVal COL_STR As String, Optional Row As Integer = -1)
        Dim Col As Integer
        Col = DataGridView.Columns.Item(COL_STR).Index
        If Col < 0 Then
            Exit Sub
        End If
        If Row = -1 Then Row = DataGridView.CurrentRow.Index
        If UCase(SETTING_OBJ.GetType.Name.ToString) = "LABEL" Then
            Dim OBJ_ As Label = SETTING_OBJ
            DataGridView.Item(Col, Row).Value = OBJ_.Text
        ElseIf UCase(SETTING_OBJ.GetType.Name.ToString) = "TEXTBOX" Then
            Dim OBJ_ As TextBox = SETTING_OBJ
            DataGridView.Item(Col, Row).Value = OBJ_.Text
        ElseIf UCase(SETTING_OBJ.GetType.Name.ToString) = "BOOLEAN" Then
            DataGridView.Item(Col, Row).Value = SETTING_OBJ
        ElseIf UCase(SETTING_OBJ.GetType.Name.ToString) = "CHECKBOX" Then
            Dim OBJ_ As CheckBox = SETTING_OBJ
            DataGridView.Item(Col, Row).Value = OBJ_.Checked
        ElseIf UCase(SETTING_OBJ.GetType.Name.ToString).Contains("SKYCOMBOBOX") Then
            Dim OBJ_ As SkyComboBox_.SkyComboBox = SETTING_OBJ
            DataGridView.Item(Col, Row).Value = OBJ_.Text
        ElseIf UCase(SETTING_OBJ.GetType.Name.ToString) = "COMBOBOX" Then
            Dim OBJ_ As ComboBox = SETTING_OBJ
            DataGridView.Item(Col, Row).Value = OBJ_.Text
        ElseIf UCase(SETTING_OBJ.GetType.Name.ToString) = "DATETIMEPICKER" Then
            Dim OBJ_ As DateTimePicker = SETTING_OBJ
            DataGridView.Item(Col, Row).Value = OBJ_.Text
        ElseIf UCase(SETTING_OBJ.GetType.Name.ToString) = "STRING" Then
            DataGridView.Item(Col, Row).Value = SETTING_OBJ
        ElseIf UCase(SETTING_OBJ.GetType.Name.ToString).Contains("DOUBLE") Then
            DataGridView.Item(Col, Row).Value = SETTING_OBJ
        ElseIf UCase(SETTING_OBJ.GetType.Name.ToString).Contains("DOUBLE") Or UCase(SETTING_OBJ.GetType.Name.ToString).Contains("SINGLE") Or UCase(SETTING_OBJ.GetType.Name.ToString).Contains("INTEGER") Or UCase(SETTING_OBJ.GetType.Name.ToString).Contains("INT32") Or UCase(SETTING_OBJ.GetType.Name.ToString).Contains("LONG") Then
            DataGridView.Item(Col, Row).Value = SETTING_OBJ
        End If
    End Sub
    ''' <summary>
    ''' Copies a cell into RETURN_OBJ by its runtime type: controls get their Text or Checked set,
    ''' while String and number variables are replaced through the reference. Nothing happens when
    ''' the grid has no current row, and RETURN_OBJ must already hold a value because its type picks
    ''' the branch.
    ''' </summary>
    Public Sub Grid_Data(ByRef RETURN_OBJ As Object, DataGridView As DataGridView, ByVal COL_STR As String, Optional Row As Integer = -1)
        Dim Col As Integer
        Dim RT As String
        Col = DataGridView.Columns.Item(COL_STR).Index
        If Col < 0 Then
            Exit Sub
        End If
        If DataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If

        If Row = -1 Then Row = DataGridView.CurrentRow.Index

        If UCase(RETURN_OBJ.GetType.Name.ToString) = "LABEL" Then
            Dim OBJ_ As Label = RETURN_OBJ
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
                OBJ_.Text = ""
            Else
                OBJ_.Text = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType.Name.ToString) = "TEXTBOX" Then
            Dim OBJ_ As TextBox = RETURN_OBJ
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
                OBJ_.Text = ""
            Else
                OBJ_.Text = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType.Name.ToString) = "CHECKBOX" Then
            Dim OBJ_ As CheckBox = RETURN_OBJ
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
                OBJ_.Checked = False
            Else
                ' Val of the cell, so 1 or -1 checks the box and 0 clears it.
                OBJ_.Checked = Val(DataGridView.Item(Col, Row).Value) <> 0
            End If
        ElseIf UCase(RETURN_OBJ.GetType.Name.ToString) = "RADIOBUTTON" Then
            Dim OBJ_ As RadioButton = RETURN_OBJ
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
                OBJ_.Checked = False
            Else
                OBJ_.Checked = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType.Name.ToString).Contains("SKYCOMBOBOX") Then
            Dim OBJ_ As SkyComboBox_.SkyComboBox = RETURN_OBJ
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
                OBJ_.Text = ""
            Else
                OBJ_.Text = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType.Name.ToString).Contains("COMBOBOX") Then
            Dim OBJ_ As ComboBox = RETURN_OBJ
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
                OBJ_.Text = ""
            Else
                OBJ_.Text = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType.Name.ToString) = "DATETIMEPICKER" Then
            Dim OBJ_ As DateTimePicker = RETURN_OBJ
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
                OBJ_.Text = ""
            Else
                OBJ_.Text = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType.Name.ToString) = "STRING" Then
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
                RT = ""
            Else
                RT = DataGridView.Item(Col, Row).Value
            End If
            RETURN_OBJ = RT
        ElseIf UCase(RETURN_OBJ.GetType.Name.ToString).Contains("DOUBLE") Then
            ' Null or empty cells give 0 for number targets.
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull OrElse CStr(DataGridView.Item(Col, Row).Value) = "" Then
                RT = 0
            Else
                RT = DataGridView.Item(Col, Row).Value
            End If
            RETURN_OBJ = RT
        ElseIf UCase(RETURN_OBJ.GetType.Name.ToString).Contains("DOUBLE") Then
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull Then
                RT = 0
            Else
                RT = DataGridView.Item(Col, Row).Value
            End If
            RETURN_OBJ = RT
        ElseIf UCase(RETURN_OBJ.GetType.Name.ToString).Contains("DOUBLE") Or UCase(RETURN_OBJ.GetType.Name.ToString).Contains("SINGLE") Or UCase(RETURN_OBJ.GetType.Name.ToString).Contains("INTEGER") Or UCase(RETURN_OBJ.GetType.Name.ToString).Contains("INT32") Or UCase(RETURN_OBJ.GetType.Name.ToString).Contains("LONG") Then
            If TypeOf DataGridView.Item(Col, Row).Value Is DBNull OrElse CStr(DataGridView.Item(Col, Row).Value) = "" Then
                RT = 0
            Else
                RT = DataGridView.Item(Col, Row).Value
            End If
            RETURN_OBJ = RT
        End If
    End Sub
    Public Sub LEFT_ALIGN(Grid As DataGridView)
    End Sub
    ''' <summary>
    ''' Normalizes line breaks: CRLF is replaced first so it is not counted as two, then lone CR,
    ''' giving LF-only text that is split and rejoined with CRLF; "a", LF, "b", CR, "c" becomes
    ''' three lines joined by CRLF.
    ''' </summary>
    Public Function VBNEWLINE_CHANGE(ByVal STRING_TEXT As String)
        Dim STR() As String
        STR = Split(Replace(Replace(STRING_TEXT, vbCrLf, vbLf), vbCr, vbLf), vbLf)
        STRING_TEXT = ""
        For ii As Integer = 0 To STR.GetUpperBound(0)

            STRING_TEXT += STR(ii)
            If ii <> STR.GetUpperBound(0) Then
                STRING_TEXT += vbCrLf
            End If
        Next
        VBNEWLINE_CHANGE = STRING_TEXT
    End Function
    ''' <summary>
    ''' Returns a running Excel instance, or starts a new one when GetObject fails, and keeps it in
    ''' COMMON_ExcelApp.
    ''' </summary>
    Public Function START_EXCELL()
        On Error GoTo 계속
        START_EXCELL = GetObject(, "Excel.Application")
계속:
        If Err.Number <> 0 Then
            If START_EXCELL Is Nothing Then
                START_EXCELL = CreateObject("Excel.Application")
            End If
        End If
        COMMON_ExcelApp = START_EXCELL
    End Function
    ''' <summary>
    ''' Returns 금액 from 주문서합계금액 for the order (the last row when there are several), or "" for an
    ''' empty number or no row.
    ''' </summary>
    Public Function GET_주문서합계금액(ByVal 주문서번호 As String)
        GET_주문서합계금액 = ""
        If 주문서번호 = "" Then
            Exit Function
        End If
        Dim rd As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String
        SQL = "SELECT 금액 FROM 주문서합계금액 WHERE     (주문서번호 = ?)"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.Parameters.AddWithValue("@주문서번호", 주문서번호)
        rd = cmd.ExecuteReader
        Do Until rd.Read = False
            GET_주문서합계금액 = rd.GetValue(0)
        Loop
        rd.Close()
    End Function
    ''' <summary>
    ''' Exports the visible columns of a grid, and optionally a second grid below it, to a new
    ''' workbook saved under DOC\엑셀출력 with a time-stamped name, e.g. title T gives
    ''' yyyyMMdd_HHmm_T.xls.
    ''' </summary>
    Public Sub 엑셀출력(ByVal TITLE As String, ByVal DataGridView As DataGridView, Optional ByVal DataGridViewList As DataGridView = Nothing)
        On Error GoTo 에러
        Dim FILENAME As String
        ' An empty grid returns before Excel is started.
        If DataGridView.RowCount <= 0 Then
            Exit Sub
        End If
        FILENAME = App_Path & "\DOC\엑셀출력\" & Now.Year & Format(Now.Month, "00") & Format(Now.Day, "00") & "_" & Format(Now.Hour, "00") & Format(Now.Minute, "00") & "_" & TITLE & ".xls"
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\엑셀출력")
        Dim EXCELL_APP, EXCELL_WORK_BOOK, EXCELL_WORK_SHEET As Object
        Dim EXCELL_ROW, EXCELL_COL As Integer
        EXCELL_APP = CreateObject("Excel.Application")  ' 엑셀 오브젝트 생성
        EXCELL_APP.visible = True
        EXCELL_WORK_BOOK = EXCELL_APP.Workbooks.Add()
        EXCELL_WORK_SHEET = EXCELL_APP.Worksheets(1)
        EXCELL_ROW = 2
        ' The title goes into A2, merged across A2:G2 with a 22-point font.
        EXCELL_APP.Range("A2:G2").Select()
        With EXCELL_APP.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = -5002
            .MergeCells = False
        End With
        EXCELL_APP.Selection.Merge()
        With EXCELL_APP.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = -5002
            .MergeCells = True
        End With
        With EXCELL_APP.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = -4160
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = -5002
            .MergeCells = True
        End With
        With EXCELL_APP.Selection.Font
            .Name = "굴림"
            .Size = 22
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = xlUnderlineStyleNone
            .ThemeColor = 2
            .TintAndShade = 0
            .ThemeFont = 0
        End With
        EXCELL_WORK_SHEET.Cells(EXCELL_ROW, 1).Value = TITLE
        EXCELL_ROW = 4
        ' Row 4 holds the headers: column A is "No." and the visible columns follow from column B
        ' in grid order, skipping hidden ones so headers and values stay aligned.
        EXCELL_WORK_SHEET.Cells(EXCELL_ROW, 1).Value = "No."
        EXCELL_COL = 2
        For ii As Integer = 0 To DataGridView.Columns.Count - 1
            If DataGridView.Columns(ii).Visible = True Then
                EXCELL_WORK_SHEET.Cells(EXCELL_ROW, EXCELL_COL).Value = DataGridView.Columns(ii).HeaderText
                EXCELL_COL = EXCELL_COL + 1
            End If
        Next
        EXCELL_ROW = 5
        ' Data starts at row 5, numbered from 1 in column A; null cells are written as empty text.
        For ii As Integer = 0 To DataGridView.RowCount - 1
            EXCELL_WORK_SHEET.Cells(EXCELL_ROW, 1).Value = ii + 1
            EXCELL_COL = 2
            For jj As Integer = 0 To DataGridView.Columns.Count - 1
                If DataGridView.Columns(jj).Visible = True Then
                    EXCELL_WORK_SHEET.Cells(EXCELL_ROW, EXCELL_COL).Value = IIf(TypeOf DataGridView.Item(jj, ii).Value Is DBNull, "", DataGridView.Item(jj, ii).Value)
                    EXCELL_COL = EXCELL_COL + 1
                End If
            Next
            EXCELL_ROW += 1
        Next

        If DataGridViewList Is Nothing Then
            GoTo 끝내라
        End If
        ' The second grid starts two rows below the first one's data with its header row, then two
        ' more rows pass before its data.
        EXCELL_ROW += 2
        EXCELL_COL = 2
        For ii As Integer = 0 To DataGridViewList.Columns.Count - 1
            If DataGridViewList.Columns(ii).Visible = True Then
                EXCELL_WORK_SHEET.Cells(EXCELL_ROW, EXCELL_COL).Value = DataGridViewList.Columns(ii).HeaderText
                EXCELL_COL = EXCELL_COL + 1
            End If
        Next
        EXCELL_ROW += 2
        For ii As Integer = 0 To DataGridViewList.RowCount - 1
            EXCELL_WORK_SHEET.Cells(EXCELL_ROW, 1).Value = ii + 1
            EXCELL_COL = 2
            For jj As Integer = 0 To DataGridViewList.Columns.Count - 1
                If DataGridViewList.Columns(jj).Visible = True Then
                    EXCELL_WORK_SHEET.Cells(EXCELL_ROW, EXCELL_COL).Value = IIf(TypeOf DataGridViewList.Item(jj, ii).Value Is DBNull, "", DataGridViewList.Item(jj, ii).Value)
                    EXCELL_COL = EXCELL_COL + 1
                End If
            Next
            EXCELL_ROW += 1
        Next
끝내라:
        EXCELL_WORK_SHEET.Cells.EntireColumn.AutoFit()
        ' The save format code depends on Excel's major version: one code for 12 or later, another
        ' below.
        EXCELL_APP.ActiveWorkbook.SaveAs(FileName:=FILENAME, FileFormat:=IIf(Val(EXCELL_APP.Version) >= 12, 56, -4143))
        MsgBox(TITLE + " 출력이 완료되었습니다." + vbCrLf + "확인 바랍니다")
에러:
        ' On an error the user is told to check Excel and the sub ends.
        If Err.Number <> 0 Then
            MsgBox(TITLE + " 출력 오류 발생." + vbCrLf + "엑셀을 확인 바랍니다.", MsgBoxStyle.OkOnly, "엑셀오류")
            Exit Sub
        End If
        EXCELL_APP.visible = True
    End Sub

End Module
End Namespace
