' Manages per-warehouse material stock: it fills the warehouse and item combos, shows the chosen
' warehouse's stock in a grid with an editable quantity column, and posts nonzero quantities
' through STOCK_PART_INOUT. It can also register or overwrite the initial and safety stock for one
' item and warehouse pair. FORM_LOADING is shared by the grid rebuild and the cell-edit handler.
' Load runs the warehouse combo first, and selecting its first entry fires SelectedIndexChanged,
' which builds the grid.
Imports System.Data.OleDb
Imports System.Globalization
Namespace ObnoNia
Public Class frm_자재입출고관리
    ''' <summary>
    ''' While False, CellValueChanged skips its yellow highlight, so only edits made after loading
    ''' are marked.
    ''' </summary>
    Dim FORM_LOADING As Boolean = False
    Private Sub frm_자재입출고관리_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        창고_COMBO_DISP()
        ITEM_CODE_COMBO_DISP()
        FORM_LOADING = True
    End Sub

    ''' <summary>
    ''' The flag is cleared around the rebuild so value changes raised by rebinding are not painted
    ''' as user edits.
    ''' </summary>
    Private Sub STORE_CODE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles STORE_CODE.SelectedIndexChanged

        FORM_LOADING = False
        입출고_GRID_DISP()
        FORM_LOADING = True
    End Sub
    ''' <summary>
    ''' Lists every warehouse code. Setting SelectedIndex to 0 raises SelectedIndexChanged, which
    ''' loads the grid for that warehouse. With no rows, nothing is selected and the grid stays
    ''' unloaded.
    ''' </summary>
    Sub 창고_COMBO_DISP()
        Dim COMMAND As OleDb.OleDbCommand
        Dim READER As System.Data.OleDb.OleDbDataReader
        Dim SQL As String

        Dim STORE_CODE As String

        SQL = "SELECT STORE_CODE FROM WORK_STORE_T"
        COMMAND = New System.Data.OleDb.OleDbCommand(SQL, CNN())
        READER = COMMAND.ExecuteReader

        Me.STORE_CODE.Items.Clear()
        Do While READER.Read

            Call DATA_READ_DB(READER, "STORE_CODE", STORE_CODE)

            Me.STORE_CODE.Items.Add(STORE_CODE)

        Loop

        READER.Close()
        If Me.STORE_CODE.Items.Count > 0 Then Me.STORE_CODE.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Fills the item combo used only by the initial-stock registration. The first item is
    ''' preselected when any exist.
    ''' </summary>
    Sub ITEM_CODE_COMBO_DISP()
        Dim COMMAND As OleDb.OleDbCommand
        Dim READER As System.Data.OleDb.OleDbDataReader
        Dim SQL As String

        Dim ITEM_CODE As String

        SQL = "SELECT ITEM_CODE FROM WORK_ITEM_T"
        COMMAND = New System.Data.OleDb.OleDbCommand(SQL, CNN())
        READER = COMMAND.ExecuteReader

        Me.TB_ITEM_CODE.Items.Clear()
        Do While READER.Read

            Call DATA_READ_DB(READER, "ITEM_CODE", ITEM_CODE)

            Me.TB_ITEM_CODE.Items.Add(ITEM_CODE)

        Loop

        READER.Close()
        If Me.TB_ITEM_CODE.Items.Count > 0 Then Me.TB_ITEM_CODE.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the warehouse in STORE_CODE. The item name comes from a TOP 1
    ''' subquery, so an item code missing from WORK_ITEM_T shows an empty name rather than dropping
    ''' the row. QTY is a constant 0 column that serves as the editable in/out quantity.
    ''' </summary>
    Sub 입출고_GRID_DISP()
        Dim SQL As String
        Dim DA As System.Data.Common.DbDataAdapter
        Dim OLE_DA As System.Data.OleDb.OleDbDataAdapter
        Dim DT As DataTable
        Dim GRID As DataGridView

        Dim I As Integer

        Dim STOCK_QTY As String
        Dim SAFE_QTY As String

        On Error GoTo ERROR_
        SQL = ""
        SQL = SQL & "SELECT  ITEM_CODE AS 자재코드,(SELECT TOP 1 ITEM_NAME FROM WORK_ITEM_T WHERE WORK_ITEM_T.ITEM_CODE = WORK_STOCK_T.ITEM_CODE) AS 자재명," & vbCrLf
        SQL = SQL & "ITEM_SAFE_QTY  AS 안전재고수량, ITEM_STOCK  AS 재고수량,0 AS QTY" & vbCrLf
        SQL = SQL & "FROM WORK_STOCK_T" & vbCrLf
        SQL = SQL & "WHERE STORE_CODE = ?" & vbCrLf
        SQL = SQL & "ORDER BY ITEM_CODE" & vbCrLf

        DT = New DataTable
        OLE_DA = New System.Data.OleDb.OleDbDataAdapter(SQL, CNN())
        ' OleDb binds "?" placeholders by position, so the parameter name here is only a label.
        OLE_DA.SelectCommand.Parameters.AddWithValue("STORE_CODE", Me.STORE_CODE.Text)
        DA = OLE_DA

        DT = New DataTable
        ' Invariant culture keeps the table's comparisons and formatting independent of the user's
        ' regional settings.
        DT.Locale = CultureInfo.InvariantCulture
        DT.Clear()

        DA.Fill(DT)

        GRID = DataGridViewOUT
        With GRID

            .DataSource = DT

            .Columns("QTY").HeaderText = "입출고수량"
            .Columns("자재코드").Width = 200
            .Columns("자재명").Width = 200
            .Columns("재고수량").Width = 200
            .Columns("안전재고수량").Width = 200

            .Columns("자재코드").ReadOnly = True
            .Columns("자재명").ReadOnly = True
            .Columns("재고수량").ReadOnly = True
            .Columns("안전재고수량").ReadOnly = True

            .Columns("QTY").Width = 200

            ' A stock cell turns red when the safety quantity exceeds the stock. For example, safe
            ' 10 with stock 7 is marked, while equal values are not. Val reads an empty cell as 0.
            For I = 0 To GRID.Rows.Count - 1 Step 1
                Call Grid_Data(STOCK_QTY, GRID, "재고수량", I)
                Call Grid_Data(SAFE_QTY, GRID, "안전재고수량", I)

                If Val(SAFE_QTY) > Val(STOCK_QTY) Then
                    GRID.Item(GRID.Columns("재고수량").Index, I).Style.BackColor = Color.Red

                End If
            Next

        End With

' A successful run also reaches this label, and Err.Number is 0 then, so no message appears.
ERROR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

        End If

    End Sub

    ''' <summary>
    ''' Posts each row's nonzero QTY as a stock movement. The first loop stops at the first nonzero
    ''' quantity. If it reaches the last row with every quantity zero, it reports that nothing was
    ''' entered and exits.
    ''' </summary>
    Private Sub BT_SAVE_Click(sender As Object, e As EventArgs) Handles BT_SAVE.Click

        Dim SAVE_YN As Boolean
        Dim INOUT_NAME As String

        Dim ITEM_CODE As String

        Dim GRID As DataGridView
        Dim DATE_TIME As DateTime
        Dim TEMP As String

        Dim I As Integer

        Dim QTY As Integer
        On Error GoTo ERROR_
        GRID = DataGridViewOUT

        SAVE_YN = False
        For I = 0 To GRID.Rows.Count - 1 Step 1
            If Val(GRID.Item(GRID.Columns("QTY").Index, I).Value) <> 0 Then
                SAVE_YN = True
                Exit For
            Else
                If I = GRID.Rows.Count - 1 Then
                    MsgBox("입력하신 수량이 없습니다.")
                    Exit Sub
                End If

            End If

        Next


        Dim RESULT As MsgBoxResult
        RESULT = MsgBox("입력하신 수량을 입출고 처리 하시겠습니까?", MsgBoxStyle.YesNo)
        If RESULT = MsgBoxResult.No Then Exit Sub

        DATE_TIME = DateTime.Now
        ' One minute-precision stamp is shared by every row in this save. For example, 14:05 gives
        ' a stamp ending in "1405".
        TEMP = DATE_TIME.ToString("yyyyMMddHHmm")

        For I = 0 To GRID.Rows.Count - 1 Step 1
            ' Val then CInt turns the text into a whole number, with CInt rounding. For example,
            ' "3.6" becomes 4. The sign is passed through unchanged.
            QTY = CInt(Val(GRID.Item(GRID.Columns("QTY").Index, I).Value))

            If QTY <> 0 Then
                Call Grid_Data(ITEM_CODE, GRID, "자재코드", I)

                Call STOCK_PART_INOUT(ITEM_CODE, Me.STORE_CODE.Text, QTY, TEMP, 0)


            End If

        Next

        ' Reloading resets every QTY back to 0, so pressing save again cannot repost the same
        ' quantities.
        Call 입출고_GRID_DISP()
        MsgBox("입력하신 수량을 " & INOUT_NAME & "처리 완료하였습니다.")


ERROR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

        End If


    End Sub

    Private Sub BT_REFRECH_Click(sender As Object, e As EventArgs) Handles BT_REFRECH.Click
        입출고_GRID_DISP()
    End Sub

    ''' <summary>
    ''' Marks an edited cell yellow. The highlight disappears when the grid is rebuilt, because
    ''' rebinding creates new rows.
    ''' </summary>
    Private Sub DataGridViewIN_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewOUT.CellValueChanged
        If FORM_LOADING = False Then Exit Sub

        Dim GRID As DataGridView

        GRID = CType(sender, DataGridView)
        GRID.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.Yellow


    End Sub

    ''' <summary>
    ''' Checks whether the item and warehouse pair already has a stock row and asks for confirmation
    ''' with a different prompt for each case. It then overwrites both quantities or inserts a new
    ''' row, and finally reloads the grid.
    ''' </summary>
    Private Sub BT_ADD_STOCK_Click(sender As Object, e As EventArgs) Handles BT_ADD_STOCK.Click
        On Error GoTo ERROR_

        Dim SQL As String
        Dim COMMAND As OleDb.OleDbCommand
        Dim READER As System.Data.OleDb.OleDbDataReader

        Dim ITEM_STORE_DB_YN As Boolean
        Dim INS_SQL As String

        SQL = "SELECT * FROM WORK_STOCK_T WHERE ITEM_CODE = ? AND STORE_CODE = ?"
        COMMAND = New System.Data.OleDb.OleDbCommand(SQL, CNN())
        COMMAND.Parameters.AddWithValue("ITEM_CODE", Me.TB_ITEM_CODE.Text)
        COMMAND.Parameters.AddWithValue("STORE_CODE", Me.STORE_CODE.Text)
        READER = COMMAND.ExecuteReader

        If READER.Read Then
            ITEM_STORE_DB_YN = True
        Else
            ITEM_STORE_DB_YN = False
        End If
        READER.Close()

        If ITEM_STORE_DB_YN = True Then
            Dim RESULT As MsgBoxResult
            RESULT = MsgBox("초기재고가 이미 등록 되어 있습니다.초기재고를 재등록하시겠습니까?", MsgBoxStyle.YesNo)
            If RESULT = MsgBoxResult.No Then Exit Sub
        Else
            Dim RESULT As MsgBoxResult
            RESULT = MsgBox("초기재고를 등록하시겠습니까?", MsgBoxStyle.YesNo)
            If RESULT = MsgBoxResult.No Then Exit Sub

        End If
        If ITEM_STORE_DB_YN = True Then

            SQL = " UPDATE WORK_STOCK_T SET "
            Call UPDATE_MAKE(SQL, "ITEM_STOCK", Val(Me.TB_ITEM_STOCK.Text))
            Call UPDATE_MAKE(SQL, "ITEM_SAFE_QTY", Val(Me.TB_ITEM_SAFE_QTY.Text), True)

            ' These parameters must be added in the same order as the placeholders: item first,
            ' then warehouse.
            SQL = SQL & vbCrLf & " WHERE ITEM_CODE = ? AND STORE_CODE = ?"
            COMMAND = New System.Data.OleDb.OleDbCommand(SQL, CNN())
            COMMAND.Parameters.AddWithValue("ITEM_CODE", Me.TB_ITEM_CODE.Text)
            COMMAND.Parameters.AddWithValue("STORE_CODE", Me.STORE_CODE.Text)
            COMMAND.ExecuteNonQuery()

        Else
            INS_SQL = ""
            ' INSERT_MAKE grows the column list in SQL and the value list in INS_SQL in step.
            ' Joining them yields the full statement. No parameters are attached to this command.
            SQL = "INSERT INTO WORK_STOCK_T ("
            Call INSERT_MAKE(SQL, INS_SQL, "ITEM_STOCK", Val(Me.TB_ITEM_STOCK.Text))
            Call INSERT_MAKE(SQL, INS_SQL, "ITEM_SAFE_QTY", Val(Me.TB_ITEM_SAFE_QTY.Text))

            Call INSERT_MAKE(SQL, INS_SQL, "ITEM_CODE", Me.TB_ITEM_CODE.Text)
            Call INSERT_MAKE(SQL, INS_SQL, "STORE_CODE", Me.STORE_CODE.Text, True)

            SQL = SQL & INS_SQL
            COMMAND = New System.Data.OleDb.OleDbCommand(SQL, CNN())
            COMMAND.ExecuteNonQuery()


        End If

        Call 입출고_GRID_DISP()
        MsgBox("초기재고를 등록하였습니까")

' Reached on success too. A message appears only when an error was raised.
ERROR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub
End Class
End Namespace
