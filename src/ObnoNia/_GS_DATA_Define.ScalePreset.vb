' Builds classification trees from database code tables and computes axis scales for fan
' performance charts. MAKE_TREE reads a code table sorted by COMBI_CODE in a single pass. Rows
' with no parent code become top nodes, and each run of child rows goes to MAKE_TREE_SUB_NODE_ADD,
' which recurses and moves the shared row index forward by reference. 축동력배율_READ loads the
' shaft-power scale table into a module array that ScalePreset_CATALOG later scans, so it has to
' run first. ScalePreset takes its axis steps from scale tables in the database, while
' ScalePreset_CATALOG works them out arithmetically; both read BASICINFO, RESULTINFO and
' SelectedModelIndex.
Imports System.Data.OleDb

Namespace ObnoNia
Partial Module _GS_DATA_Define

    '/////////////////////////////////////////////////////////////////////
    Public SelectedModelIndex As Integer
    ''' <summary>
    ''' ScalePreset_CATALOG reads its FanTypeName to decide whether the pressure axis gets 20
    ''' percent headroom.
    ''' </summary>
    Public CurFanInfo As FanInfo

    Public BASICINFO As _BasicInfo
    ''' <summary>
    ''' Both scale routines read 축동력 or MotorHP from here for the shaft-power axis.
    ''' </summary>
    Public RESULTINFO As _ResultInfo

    Public Sub MAKE_TREE(ByRef TreeView As TreeView, Optional ByVal Root_Dis As Boolean = True, Optional ByVal 테이블명 As String = "분류코드", Optional ByVal ToolTip1 As ToolTip = Nothing, Optional ByVal MENU As Boolean = False)
        '    ==============================================================================================================
        '    TREEE구조를 만들어준다.
        '    ==============================================================================================================

        On Error GoTo Error_Renamed

        Dim SQL As String
        Dim tmpTable As New DataTable()
        Dim NewNode As New TreeNode("분류정의")
        Dim MaxNode As Integer
        Dim i, ROOT_DISnode As Integer

        ' Any "]" is stripped from the table name so it cannot close the bracket quoting early;
        ' ORDER BY COMBI_CODE puts each child row after its parent, which the single-pass tree
        ' build below depends on.
        SQL = "SELECT P_CODE, C_CODE, CODE_NAME, COMMENT, " &
                    "CODELEVEL, COMBI_CODE, COMBI_NAME, DIR " &
                    "FROM [" & 테이블명.Replace("]", "") & "] ORDER BY COMBI_CODE"

        Dim Dapter = New OleDb.OleDbDataAdapter(SQL, GS_금성외부만적용.CNN())
        Dim Command = New OleDb.OleDbCommandBuilder(Dapter)

        tmpTable.Locale = System.Globalization.CultureInfo.InvariantCulture
        tmpTable.Clear()

        Dapter.Fill(tmpTable)

        TreeView.Nodes.Clear()

        TreeView.Nodes.Clear()

        ' The hint is set only when a ToolTip is supplied and MENU is True.
        If (ToolTip1 IsNot Nothing) And MENU = True Then
            ToolTip1.SetToolTip(TreeView, "우측버튼클릭시 메뉴가 나옵니다.")
        End If

        If Root_Dis = True Then
            TreeView.Nodes.Add("ROOT")
            ' The "@@" tag marks the ROOT node, unlike real nodes, which are tagged with their
            ' COMBI_CODE.
            TreeView.Nodes(0).Tag = "@@" '종류[0스위치1분류] 내용[분류] 
            TreeView.Nodes(0).ToolTipText = "분류를 정의하는 최상위입니다."
        End If

        ' ROOT_DISnode counts the top nodes added so far, and it doubles as the index of the node
        ' just added. This holds only because the collection was cleared and new nodes are
        ' appended at the end.
        ROOT_DISnode = 0
        For i = 0 To tmpTable.Rows.Count - 1

            ' A null P_CODE and an empty P_CODE both mark a top-level row, and the two branches do
            ' the same work.
            If TypeOf (tmpTable.Rows(i)("P_CODE")) Is DBNull Then
                If Root_Dis = True Then
                    With TreeView.Nodes(0)
                        NewNode = .Nodes.Add(tmpTable.Rows(i)("COMBI_NAME"), tmpTable.Rows(i)("CODE_NAME") & " ( " & tmpTable.Rows(i)("COMBI_CODE") & " )")
                        ' Name is the TreeNode key, so this replaces the COMBI_NAME key passed to
                        ' Add with DIR. The tooltip has the form "level@COMBI_NAME", with level 0
                        ' for top nodes.
                        TreeView.Nodes(0).Nodes(ROOT_DISnode).Name = tmpTable.Rows(i)("DIR")
                        TreeView.Nodes(0).Nodes(ROOT_DISnode).Tag = tmpTable.Rows(i)("COMBI_CODE") '종류[0스위치1분류] 내용[분류]
                        TreeView.Nodes(0).Nodes(ROOT_DISnode).ToolTipText = "0" & "@" & tmpTable.Rows(i)("COMBI_NAME")
                        ROOT_DISnode = ROOT_DISnode + 1
                    End With
                Else
                    With TreeView
                        NewNode = .Nodes.Add(tmpTable.Rows(i)("COMBI_NAME"), tmpTable.Rows(i)("CODE_NAME") & " ( " & tmpTable.Rows(i)("COMBI_CODE") & " )")
                        TreeView.Nodes(ROOT_DISnode).Name = tmpTable.Rows(i)("DIR")
                        TreeView.Nodes(ROOT_DISnode).Tag = tmpTable.Rows(i)("COMBI_CODE") '종류[0스위치1분류] 내용[분류]
                        TreeView.Nodes(ROOT_DISnode).ToolTipText = "0" & "@" & tmpTable.Rows(i)("COMBI_NAME")
                        ROOT_DISnode = ROOT_DISnode + 1
                    End With
                End If
            ElseIf tmpTable.Rows(i)("P_CODE") = "" Then
                If Root_Dis = True Then
                    With TreeView.Nodes(0)
                        NewNode = .Nodes.Add(tmpTable.Rows(i)("COMBI_NAME"), tmpTable.Rows(i)("CODE_NAME") & " ( " & tmpTable.Rows(i)("COMBI_CODE") & " )")
                        TreeView.Nodes(0).Nodes(ROOT_DISnode).Name = tmpTable.Rows(i)("DIR")
                        TreeView.Nodes(0).Nodes(ROOT_DISnode).Tag = tmpTable.Rows(i)("COMBI_CODE") '종류[0스위치1분류] 내용[분류]
                        TreeView.Nodes(0).Nodes(ROOT_DISnode).ToolTipText = "0" & "@" & tmpTable.Rows(i)("COMBI_NAME")
                        ROOT_DISnode = ROOT_DISnode + 1
                    End With
                Else
                    With TreeView
                        NewNode = .Nodes.Add(tmpTable.Rows(i)("COMBI_NAME"), tmpTable.Rows(i)("CODE_NAME") & " ( " & tmpTable.Rows(i)("COMBI_CODE") & " )")
                        TreeView.Nodes(ROOT_DISnode).Name = tmpTable.Rows(i)("DIR")
                        TreeView.Nodes(ROOT_DISnode).Tag = tmpTable.Rows(i)("COMBI_CODE") '종류[0스위치1분류] 내용[분류]
                        TreeView.Nodes(ROOT_DISnode).ToolTipText = "0" & "@" & tmpTable.Rows(i)("COMBI_NAME")
                        ROOT_DISnode = ROOT_DISnode + 1
                    End With
                End If
            Else
                ' i is passed by reference, so the called routine skips past every row it
                ' consumes. Example with P_CODE values null, "10", "10", "1010", null: row 0
                ' becomes a top node, rows 1 and 2 become its children, and row 3 becomes a child
                ' of row 2. The call then returns i = 3, so Next moves on to row 4 as the next top
                ' node.
                MAKE_TREE_SUB_NODE_ADD(NewNode, i, 1, tmpTable)
            End If

        Next i
        ' The first node is selected and expanded. That node is ROOT when Root_Dis is True.
        TreeView.SelectedNode = TreeView.Nodes(0)
        TreeView.SelectedNode.Expand()

' This label is also reached after normal completion, but Err.Number is then 0, so no message
' appears.
Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' 하위 서브 노드
    ''' </summary>
    ''' <param name="NODE"></param>
    ''' <param name="NO"></param>
    ''' <param name="LEBEL"></param>
    ''' <param name="Data_table"></param>
    ''' <remarks></remarks>
    Public Sub MAKE_TREE_SUB_NODE_ADD(ByRef NODE As TreeNode, ByRef NO As Integer, ByVal LEBEL As Integer, ByVal Data_table As DataTable)
        '    ==============================================================================================================
        '    TREEE구조를 만들어준다.
        '    ==============================================================================================================

        On Error GoTo Error_Renamed

        Dim i As Integer
        Dim NewNode As New TreeNode("분류정의")
        Dim PCODE As String
        Dim MaxNode As Integer


        ' The first row's parent code defines the sibling group; the caller only calls here for
        ' rows whose P_CODE is not null or empty.
        PCODE = Data_table.Rows(NO)("P_CODE")
        MaxNode = 0

        For i = NO To Data_table.Rows.Count - 1
            ' NO follows the current row so the caller learns where this call stopped.
            NO = i

            If TypeOf (Data_table.Rows(i)("P_CODE")) Is DBNull Then
                ' Setting NO to i - 1 makes the caller's Next land back on this row, so the
                ' top-level row is handled there.
                NO = i - 1
                Exit Sub
            End If

            If Data_table.Rows(i)("P_CODE") = "" Then
                NO = i - 1
                Exit Sub
            End If


            ' A row with the same parent code is a sibling and is added directly under NODE.
            If Data_table.Rows(i)("P_CODE") = PCODE Then 'i와 0은 같은값

                NewNode = NODE.Nodes.Add(Data_table.Rows(i)("COMBI_NAME"), Data_table.Rows(i)("CODE_NAME") & " ( " & Data_table.Rows(i)("COMBI_CODE") & " )")


                ' MaxNode counts the nodes added by this call and indexes the node just added. The
                ' level number goes into the tooltip prefix.
                NODE.Nodes(MaxNode).Name = Data_table.Rows(i)("DIR")
                NODE.Nodes(MaxNode).Tag = Data_table.Rows(i)("COMBI_CODE") '종류[0스위치1분류] 내용[분류]
                NODE.Nodes(MaxNode).ToolTipText = LEBEL.ToString & "@" & Data_table.Rows(i)("COMBI_NAME")
                MaxNode = MaxNode + 1
            ElseIf Data_table.Rows(i)("P_CODE").ToString.Contains(PCODE) = True Then

                MAKE_TREE_SUB_NODE_ADD(NewNode, i, LEBEL + 1, Data_table)
                NO = i

            Else

                ' The row belongs to another branch, so it is handed back unconsumed, again
                ' through i - 1.
                NO = i - 1
                Exit Sub


            End If
        Next i
Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Sub 축동력배율_READ()
        On Error GoTo Error_Renamed

        Dim DR As OleDb.OleDbDataReader
        Dim i, INDEX As Integer
        Dim Cmd As OleDbCommand
        Dim SQL As String

        ' This staging buffer holds at most 201 rows, because the real row count is only known
        ' after the reader finishes.
        Dim tmp(200, 1) As Double
        SQL = "SELECT [INDEX], [VALUE] FROM 축동력배율 ORDER BY [INDEX]"
        Cmd = New OleDbCommand(SQL, GS_금성외부만적용.CNN())
        DR = Cmd.ExecuteReader
        INDEX = 0
        While DR.Read
            tmp(INDEX, 0) = DR.GetValue(0)
            tmp(INDEX, 1) = DR.GetValue(1)
            INDEX = INDEX + 1
        End While
        DR.Close()
        축동력배율MAX = INDEX - 1
        ' After the loop INDEX equals the row count, so the array is sized exactly. 축동력배율MAX is
        ' the last valid row, which ScalePreset_CATALOG uses as its loop bound; the ORDER BY
        ' leaves the rows in ascending INDEX.
        ReDim 축동력배율(INDEX - 1, 1)
        For i = 0 To INDEX - 1
            축동력배율(i, 0) = tmp(i, 0)
            축동력배율(i, 1) = tmp(i, 1)
        Next

Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Public 축동력배율MAX As Integer

#Region " 그래프 관련 설정 및 동작 함수 및 프로시져 "
    ''' <summary>
    ''' The point array must be non-empty, and its last point is taken as the end of the curve. Each
    ''' axis step is the smallest VALUE in a scale table whose INDEX reaches the extreme value being
    ''' plotted.
    ''' </summary>
    Public Function ScalePreset(ByVal VGraphData() As 베지어스플라인정보, Optional SearchModel As Boolean = True) As GraphControlVar '그래프 변수 초기화 및  변수계산

        On Error GoTo Error_Renamed

        Dim i As Integer
        Dim DR As OleDb.OleDbDataReader

        Dim S_TEMP, V_TEMP As Double
        Dim Cmd As OleDbCommand
        Dim SQL As String
        Dim SET_GraphControlVar As New GraphControlVar

        i = VGraphData.Length

        ' Example: with rows (INDEX 100, VALUE 20) and (INDEX 200, VALUE 40) and a last flow of
        ' 150, MIN(VALUE) over INDEX >= 150 gives 40.
        SQL = "SELECT MIN(VALUE) FROM 풍량배율 WHERE [INDEX] >= " & CStr(VGraphData(i - 1).풍량)
        Cmd = New OleDbCommand(SQL, GS_금성외부만적용.CNN())
        DR = Cmd.ExecuteReader
        SET_GraphControlVar.풍량표시 = VGraphData(i - 1).풍량
        ' When no INDEX qualifies, MIN returns one NULL row, hence the IsDBNull check and the
        ' fallback to the raw flow.
        If DR.Read = True AndAlso Not DR.IsDBNull(0) Then
            SET_GraphControlVar.풍량표시 = DR.GetValue(0)
        Else
            SET_GraphControlVar.풍량표시 = VGraphData(i - 1).풍량
        End If
        DR.Close()

        ' V_TEMP becomes the largest static or total pressure over all points, so the axis fits
        ' whichever curve is higher.
        V_TEMP = VGraphData(0).전압
        ' S_TEMP is a Double but is converted implicitly when used as an array index.
        For S_TEMP = 0 To i - 1

            V_TEMP = IIf(V_TEMP < VGraphData(S_TEMP).정압, VGraphData(S_TEMP).정압, V_TEMP)
            V_TEMP = IIf(V_TEMP < VGraphData(S_TEMP).전압, VGraphData(S_TEMP).전압, V_TEMP)
        Next S_TEMP

        Cmd.Connection.Close()
        ' The same command object is reused with new text, and the connection is closed and
        ' reopened around each query.
        Cmd.CommandText = "SELECT MIN(VALUE) FROM 정압배율 WHERE [INDEX] >= " & CStr(V_TEMP)
        SET_GraphControlVar.정압표시 = VGraphData(i - 1).정압

        Cmd.Connection.Open()
        DR = Cmd.ExecuteReader
        If DR.Read = True AndAlso Not DR.IsDBNull(0) Then
            SET_GraphControlVar.정압표시 = DR.GetValue(0)
        End If

        DR.Close()
        ' The pressure step divides 20. For example, a step of 50 gives 0.4.
        SET_GraphControlVar.정압배율 = 20 / SET_GraphControlVar.정압표시

        ' The larger of the curve end and the stored result is used, so the operating point stays
        ' on scale.
        SET_GraphControlVar.축동력표시 = IIf(VGraphData(i - 1).축동력 < RESULTINFO.축동력, RESULTINFO.축동력, VGraphData(i - 1).축동력)

        Cmd.Connection.Close()
        ' This lookup uses > rather than >=, so a value equal to an INDEX moves to the following
        ' row.
        Cmd.CommandText = "SELECT MIN(VALUE) FROM 축동력배율 WHERE [INDEX] > " & CStr(SET_GraphControlVar.축동력표시)

        Cmd.Connection.Open()
        DR = Cmd.ExecuteReader
        If DR.Read = True AndAlso Not DR.IsDBNull(0) Then
            SET_GraphControlVar.축동력표시 = DR.GetValue(0)

        End If

        DR.Close()
        ' The step divides 10. For example, a step of 5 gives 2.
        SET_GraphControlVar.축동력배율 = 10 / SET_GraphControlVar.축동력표시

        ' PressSet ends as the 정압 of the selected SearchData entry, and it is set only when
        ' SearchModel is True.
        If SearchModel = True Then
            SET_GraphControlVar.PressSet = BASICINFO.PressureDish + BASICINFO.PressureSuct
            SET_GraphControlVar.PressSet = SearchData(SelectedModelIndex).정압
        End If

' After an error, the object is returned as far as it was filled.
Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

        Return SET_GraphControlVar
    End Function


    Public MotorHP() As Double

    ''' <summary>
    ''' This routine computes the steps arithmetically instead of looking them up, and each step is
    ''' roughly one seventh of the value.
    ''' </summary>
    Public Function ScalePreset_CATALOG(ByVal 풍량 As Double, ByVal 정압 As Double, ByVal 축동력 As Double, Optional 축동력MAX As Boolean = False, Optional 임의의축동력 As Boolean = False) As GraphControlVar  '그래프 변수 초기화 및  변수계산

        On Error GoTo Error_Renamed
        Dim i As Integer
        Dim SET_GraphControlVar As New GraphControlVar
        Dim POW As Double

        ' Math.Round rounds halves to even here. For example, 풍량 63 gives 9, then 9 / 2 = 4.5
        ' rounds to 4, giving 8; 풍량 105 gives 15, then 3.75 rounds to 4, giving 16.
        SET_GraphControlVar.풍량표시 = Math.Round(풍량 / 7)
        ' Steps from 1 to 5 are kept as they are.
        If SET_GraphControlVar.풍량표시 < 1 Then
            SET_GraphControlVar.풍량표시 = 0.5
        ElseIf SET_GraphControlVar.풍량표시 <= 5 Then
        ElseIf SET_GraphControlVar.풍량표시 <= 10 Then
            SET_GraphControlVar.풍량표시 = Math.Round(SET_GraphControlVar.풍량표시 / 2) * 2
        ElseIf SET_GraphControlVar.풍량표시 <= 20 Then
            SET_GraphControlVar.풍량표시 = Math.Round(SET_GraphControlVar.풍량표시 / 4) * 4
        ElseIf SET_GraphControlVar.풍량표시 <= 50 Then
            SET_GraphControlVar.풍량표시 = Math.Round(SET_GraphControlVar.풍량표시 / 5) * 5
        ElseIf SET_GraphControlVar.풍량표시 <= 100 Then
            SET_GraphControlVar.풍량표시 = Math.Round(SET_GraphControlVar.풍량표시 / 10) * 10
        Else
            ' Above 100, the step is rebuilt from 풍량 / 10 in multiples of 50. For example, 1200
            ' gives 120, then 2.4 rounds to 2, giving 100.
            SET_GraphControlVar.풍량표시 = Math.Round(Math.Round(풍량 / 10) / 50) * 50
            SET_GraphControlVar.풍량표시 = Math.Round(SET_GraphControlVar.풍량표시 / Math.Ceiling(SET_GraphControlVar.풍량표시 / 10)) * Math.Ceiling(SET_GraphControlVar.풍량표시 / 10)
        End If

        ' SIRO fan types get 20 percent more pressure range.
        If CurFanInfo.FanTypeName.Contains("SIRO") = True Then
            SET_GraphControlVar.정압표시 = Math.Round(정압 * 1.2 / 7)
        Else
            SET_GraphControlVar.정압표시 = Math.Round(정압 / 7)
        End If
        If SET_GraphControlVar.정압표시 < 1 Then
            SET_GraphControlVar.정압표시 = 0.5
        ElseIf SET_GraphControlVar.정압표시 <= 5 Then
            ' This branch snaps to half steps using 정압 / 7 without the SIRO factor. For example,
            ' 정압 30 gives 4.2857, which doubles to 8.571, rounds to 9 and halves to 4.5; that is
            ' not below 4.2857, so the step stays 4.5.
            SET_GraphControlVar.정압표시 = Math.Round(정압 / 7 * 2) / 2
            ' If rounding went below the true value, one half step is added back. Only when no
            ' half step was added is a result of 5.5 clamped to 5.
            If 정압 / 7 > SET_GraphControlVar.정압표시 Then
                SET_GraphControlVar.정압표시 = SET_GraphControlVar.정압표시 + 0.5
            ElseIf SET_GraphControlVar.정압표시 = 5.5 Then
                SET_GraphControlVar.정압표시 = 5
            End If
        ElseIf SET_GraphControlVar.정압표시 <= 10 Then
            ' Larger steps are rounded up to coarser multiples. For example, 정압 1000 gives 143,
            ' which rounds up to 150. Steps above 4000 stay unchanged.
            SET_GraphControlVar.정압표시 = Math.Ceiling(SET_GraphControlVar.정압표시 / 2) * 2
        ElseIf SET_GraphControlVar.정압표시 <= 100 Then
            SET_GraphControlVar.정압표시 = Math.Ceiling(SET_GraphControlVar.정압표시 / 5) * 5
        ElseIf SET_GraphControlVar.정압표시 <= 200 Then
            SET_GraphControlVar.정압표시 = Math.Ceiling(SET_GraphControlVar.정압표시 / 10) * 10
        ElseIf SET_GraphControlVar.정압표시 <= 400 Then
            SET_GraphControlVar.정압표시 = Math.Ceiling(SET_GraphControlVar.정압표시 / 20) * 20
        ElseIf SET_GraphControlVar.정압표시 <= 500 Then
            SET_GraphControlVar.정압표시 = Math.Ceiling(SET_GraphControlVar.정압표시 / 30) * 30
        ElseIf SET_GraphControlVar.정압표시 <= 700 Then
            SET_GraphControlVar.정압표시 = Math.Ceiling(SET_GraphControlVar.정압표시 / 40) * 40
        ElseIf SET_GraphControlVar.정압표시 <= 1000 Then
            SET_GraphControlVar.정압표시 = Math.Ceiling(SET_GraphControlVar.정압표시 / 50) * 50
        ElseIf SET_GraphControlVar.정압표시 <= 2000 Then
            SET_GraphControlVar.정압표시 = Math.Ceiling(SET_GraphControlVar.정압표시 / 100) * 100
        ElseIf SET_GraphControlVar.정압표시 <= 3000 Then
            SET_GraphControlVar.정압표시 = Math.Ceiling(SET_GraphControlVar.정압표시 / 200) * 200
        ElseIf SET_GraphControlVar.정압표시 <= 4000 Then
            SET_GraphControlVar.정압표시 = Math.Ceiling(SET_GraphControlVar.정압표시 / 300) * 300
        Else
        End If
        SET_GraphControlVar.정압배율 = 20 / SET_GraphControlVar.정압표시


        ' The lookup takes VALUE from the first row whose INDEX is at least tmpKW, relying on the
        ' ascending order from 축동력배율_READ. If no row qualifies, 축동력표시 keeps whatever New
        ' GraphControlVar gave it.
        If 축동력MAX = False Then

            Dim tmpKW As Double = RESULTINFO.MotorHP
            If 임의의축동력 = True Then
                tmpKW = 축동력
            End If
            For i = 0 To 축동력배율MAX
                If 축동력배율(i, 0) >= tmpKW Then

                    SET_GraphControlVar.축동력표시 = 축동력배율(i, 1)
                    Exit For
                End If
            Next i

            SET_GraphControlVar.축동력배율 = 10 / SET_GraphControlVar.축동력표시

        Else

            SET_GraphControlVar.축동력표시 = 축동력

            ' This branch works in hundredths of 축동력 / 2.5. For example, 축동력 1.2 gives 48, which
            ' rounds up to 50, and the division below turns it into 0.5.
            SET_GraphControlVar.축동력표시 = 축동력 / 2.5 * 100
            ' Values of 1 or less are snapped to the nearest quarter at or above them.
            If SET_GraphControlVar.축동력표시 <= 1 Then
                SET_GraphControlVar.축동력표시 = 축동력 / 2.5 * 100
                If SET_GraphControlVar.축동력표시 <= 0.25 Then
                    SET_GraphControlVar.축동력표시 = 0.25
                ElseIf SET_GraphControlVar.축동력표시 <= 0.5 Then
                    SET_GraphControlVar.축동력표시 = 0.5
                ElseIf SET_GraphControlVar.축동력표시 <= 0.75 Then
                    SET_GraphControlVar.축동력표시 = 0.75
                Else
                    SET_GraphControlVar.축동력표시 = 1
                End If

            ElseIf SET_GraphControlVar.축동력표시 <= 10 Then
                SET_GraphControlVar.축동력표시 = Math.Ceiling(SET_GraphControlVar.축동력표시 / 2) * 2

            ElseIf SET_GraphControlVar.축동력표시 <= 100 Then
                SET_GraphControlVar.축동력표시 = Math.Ceiling(SET_GraphControlVar.축동력표시 / 5) * 5
            Else
                ' Above 100 the work is done on 축동력 / 2.5 directly and multiplied by 100 at the
                ' end, so the shared division restores it. For example, 축동력 30 gives 12, which
                ' rounds up to 15, then becomes 1500 and finally 15.
                SET_GraphControlVar.축동력표시 = Math.Round(축동력 / 2.5)

                If 축동력MAX = False Then
                    SET_GraphControlVar.축동력표시 = RESULTINFO.축동력MAX / 4

                Else
                    SET_GraphControlVar.축동력표시 = 축동력 / 2.5

                End If
                If SET_GraphControlVar.축동력표시 <= 1 Then
                    SET_GraphControlVar.축동력표시 = 축동력 / 2.5 * 100
                    If 축동력MAX = False Then
                        SET_GraphControlVar.축동력표시 = RESULTINFO.축동력MAX / 4 * 100
                    Else
                        SET_GraphControlVar.축동력표시 = 축동력 / 2.5 * 100
                    End If
                    If SET_GraphControlVar.축동력표시 <= 0.25 Then
                        SET_GraphControlVar.축동력표시 = 0.25
                    ElseIf SET_GraphControlVar.축동력표시 <= 0.5 Then
                        SET_GraphControlVar.축동력표시 = 0.5
                    ElseIf SET_GraphControlVar.축동력표시 <= 0.75 Then
                        SET_GraphControlVar.축동력표시 = 0.75
                    Else
                        SET_GraphControlVar.축동력표시 = 1
                    End If

                ElseIf SET_GraphControlVar.축동력표시 <= 5 Then
                    ' This rounds up to twentieths. For example, 축동력 11 gives 4.4, which stays
                    ' 4.4.
                    SET_GraphControlVar.축동력표시 = Math.Ceiling(SET_GraphControlVar.축동력표시 * 20) / 20
                ElseIf SET_GraphControlVar.축동력표시 <= 10 Then
                    SET_GraphControlVar.축동력표시 = Math.Ceiling(SET_GraphControlVar.축동력표시 / 2) * 2
                ElseIf SET_GraphControlVar.축동력표시 <= 100 Then
                    SET_GraphControlVar.축동력표시 = Math.Ceiling(SET_GraphControlVar.축동력표시 / 5) * 5
                ElseIf SET_GraphControlVar.축동력표시 <= 200 Then
                    SET_GraphControlVar.축동력표시 = Math.Ceiling(SET_GraphControlVar.축동력표시 / 10) * 10
                ElseIf SET_GraphControlVar.축동력표시 <= 400 Then
                    SET_GraphControlVar.축동력표시 = Math.Ceiling(SET_GraphControlVar.축동력표시 / 20) * 20
                ElseIf SET_GraphControlVar.축동력표시 <= 500 Then
                    SET_GraphControlVar.축동력표시 = Math.Ceiling(SET_GraphControlVar.축동력표시 / 30) * 30
                ElseIf SET_GraphControlVar.축동력표시 <= 700 Then
                    SET_GraphControlVar.축동력표시 = Math.Ceiling(SET_GraphControlVar.축동력표시 / 40) * 40
                Else
                    SET_GraphControlVar.축동력표시 = Math.Ceiling(SET_GraphControlVar.축동력표시 / 50) * 50
                End If
                SET_GraphControlVar.축동력표시 = SET_GraphControlVar.축동력표시 * 100
            End If

            ' Dividing by 100 converts the hundredths back into the axis step.
            SET_GraphControlVar.축동력표시 = SET_GraphControlVar.축동력표시 / 100

            ' A last snap maps near-quarter results onto 0.25, 0.5, 0.75 or 1. For example, 축동력 2
            ' gives 80, then 0.8, which becomes 0.75.
            If SET_GraphControlVar.축동력표시 = 0.2 Or SET_GraphControlVar.축동력표시 = 0.3 Then
                SET_GraphControlVar.축동력표시 = 0.25
            ElseIf SET_GraphControlVar.축동력표시 >= 0.45 And SET_GraphControlVar.축동력표시 < 0.65 Then
                SET_GraphControlVar.축동력표시 = 0.5
            ElseIf SET_GraphControlVar.축동력표시 >= 0.65 And SET_GraphControlVar.축동력표시 <= 0.8 Then
                SET_GraphControlVar.축동력표시 = 0.75
            ElseIf SET_GraphControlVar.축동력표시 > 0.8 And SET_GraphControlVar.축동력표시 <= 1 Then
                SET_GraphControlVar.축동력표시 = 1
            End If
            ' The shaft-power step divides 10. For example, a step of 0.5 gives 20.
            SET_GraphControlVar.축동력배율 = 10 / SET_GraphControlVar.축동력표시
        End If


        ' Here PressSet depends on a model index being selected (zero or above) rather than on a
        ' flag.
        If Not SelectedModelIndex < 0 Then
            SET_GraphControlVar.PressSet = BASICINFO.PressureDish + BASICINFO.PressureSuct
            SET_GraphControlVar.PressSet = SearchData(SelectedModelIndex).정압
        End If
Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        Return SET_GraphControlVar

    End Function
#End Region

End Module
End Namespace
