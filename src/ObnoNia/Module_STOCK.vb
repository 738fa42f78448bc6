
Namespace ObnoNia
''' <summary>
''' Stock of materials: items (WORK_ITEM_T), stock per store (WORK_STOCK_T), and booking goods in
''' and out, for the stock board and the material in/out form.
''' </summary>
Module Module_STOCK

    ''' <summary>
    ''' Loads WORK_ITEM_T into WORK_ITEM_T_REC once; later calls return at once unless ALWAYS is
    ''' True.
    ''' </summary>
    Public Sub ITEM_CODE_INIT(Optional ByVal ALWAYS As Boolean = False)
        If WORK_ITEM_T_REC Is Nothing = False And ALWAYS = False Then Exit Sub
        Dim LIST As New List(Of WORK_ITEM_T_RECORD)
        Dim REC As WORK_ITEM_T_RECORD
        Dim STORE As String
        Dim DR As OleDbDataReader = New OleDbCommand("SELECT * FROM WORK_ITEM_T", CNN()).ExecuteReader
        Do While DR.Read
            REC = New WORK_ITEM_T_RECORD
            STORE = ""
            DATA_READ_DB(DR, "ITEM_CODE", REC.ITEM_CODE)
            DATA_READ_DB(DR, "ITEM_NAME", REC.ITEM_NAME)
            DATA_READ_DB(DR, "STORE_CODE", STORE)
            REC.STORE_CODE = STORE.Split(",")
            DATA_READ_DB(DR, "ITEM_PRICE", REC.ITEM_PRICE)
            DATA_READ_DB(DR, "REAMRK", REC.REAMRK)
            LIST.Add(REC)
        Loop
        DR.Close()
        WORK_ITEM_T_REC = LIST.ToArray
    End Sub

    ''' <summary>
    ''' Loads WORK_STOCK_T into WORK_STOCK_T_REC once; later calls return at once unless ALWAYS is
    ''' True.
    ''' </summary>
    Public Sub WORK_STOCK_T_REC_INIT(Optional ByVal ALWAYS As Boolean = False)
        If WORK_STOCK_T_REC Is Nothing = False And ALWAYS = False Then Exit Sub
        Dim LIST As New List(Of WORK_STOCK_T_RECORD)
        Dim REC As WORK_STOCK_T_RECORD
        Dim DR As OleDbDataReader = New OleDbCommand("SELECT * FROM WORK_STOCK_T", CNN()).ExecuteReader
        Do While DR.Read
            REC = New WORK_STOCK_T_RECORD
            DATA_READ_DB(DR, "STORE_CODE", REC.STORE_CODE)
            DATA_READ_DB(DR, "ITEM_CODE", REC.ITEM_CODE)
            DATA_READ_DB(DR, "ITEM_STOCK", REC.ITEM_STOCK)
            DATA_READ_DB(DR, "ITEM_SAFE_QTY", REC.ITEM_SAFE_QTY)
            LIST.Add(REC)
        Loop
        DR.Close()
        WORK_STOCK_T_REC = LIST.ToArray
    End Sub

    ''' <summary>Stock of an item over all stores; -1 when the item has no stock record.</summary>
    Public Function GET_STOCK_QTY(ByVal ITEM_CODE As String) As Integer
        Dim QTY As Integer = -1
        WORK_STOCK_T_REC_INIT()
        For Each REC As WORK_STOCK_T_RECORD In WORK_STOCK_T_REC
            If REC.ITEM_CODE = ITEM_CODE Then
                If QTY = -1 Then QTY = 0
                QTY += REC.ITEM_STOCK
            End If
        Next
        Return QTY
    End Function

    ''' <summary>Adds an empty stock record of the item in the store, unless one is there.</summary>
    Public Sub ADD_ITEM_CODE_STOCK(ByVal ITEM_CODE As String, ByVal STORE_CODE As String)
        Dim CMD As New OleDbCommand("SELECT ITEM_CODE FROM WORK_STOCK_T WHERE ITEM_CODE = ? AND STORE_CODE = ?", CNN())
        CMD.Parameters.AddWithValue("ITEM_CODE", ITEM_CODE)
        CMD.Parameters.AddWithValue("STORE_CODE", STORE_CODE)
        Dim DR As OleDbDataReader = CMD.ExecuteReader
        Dim FOUND As Boolean = DR.Read
        DR.Close()
        If FOUND Then Exit Sub
        CMD = New OleDbCommand("INSERT INTO WORK_STOCK_T (STORE_CODE, ITEM_CODE, ITEM_STOCK, ITEM_SAFE_QTY) VALUES (?, ?, 0, 0)", CNN())
        CMD.Parameters.AddWithValue("STORE_CODE", STORE_CODE)
        CMD.Parameters.AddWithValue("ITEM_CODE", ITEM_CODE)
        CMD.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Purchase price of an item from WORK_ITEM_T; ALWAYS True reloads the items first.
    ''' </summary>
    Public Function GET_ITEM_COST(ByVal ITEM_CODE As String, Optional ByVal ALWAYS As Boolean = False) As Double
        ITEM_CODE_INIT(ALWAYS)
        For Each REC As WORK_ITEM_T_RECORD In WORK_ITEM_T_REC
            If REC.ITEM_CODE = ITEM_CODE Then Return REC.ITEM_PRICE
        Next
        Return 0
    End Function

    ''' <summary>Purchase price of an item as stored now.</summary>
    Public Function GET_UNIT_COST(ByVal ITEM_CODE As String) As Double
        Return GET_ITEM_COST(ITEM_CODE, True)
    End Function

    ''' <summary>
    ''' Store that holds the item: from its stock record, or with ITEM_STORE True from the first
    ''' store its item record names; "" when none.
    ''' </summary>
    Public Function GET_STOCK_STORE(ByVal ITEM_CODE As String, ByVal ITEM_STORE As Boolean) As String
        If ITEM_STORE Then
            ITEM_CODE_INIT(True)
            For Each REC As WORK_ITEM_T_RECORD In WORK_ITEM_T_REC
                If REC.ITEM_CODE = ITEM_CODE AndAlso REC.STORE_CODE IsNot Nothing Then Return REC.STORE_CODE(0)
            Next
            Return ""
        End If
        WORK_STOCK_T_REC_INIT(True)
        For Each REC As WORK_STOCK_T_RECORD In WORK_STOCK_T_REC
            If REC.ITEM_CODE = ITEM_CODE Then Return REC.STORE_CODE
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Books QTY of the item into the store (negative books it out), adding the stock record when
    ''' missing, and stores a nonzero COST as the item's new purchase price. False on an error.
    ''' </summary>
    Public Function STOCK_PART_INOUT(ByVal ITEM_CODE As String, ByVal STORE_CODE As String, ByVal QTY As Integer, ByVal INOUT_DATE As String, ByVal COST As Double) As Boolean
        Try
            ADD_ITEM_CODE_STOCK(ITEM_CODE, STORE_CODE)
            Dim CMD As New OleDbCommand("UPDATE WORK_STOCK_T SET ITEM_STOCK = ITEM_STOCK + ? WHERE ITEM_CODE = ? AND STORE_CODE = ?", CNN())
            CMD.Parameters.AddWithValue("QTY", QTY)
            CMD.Parameters.AddWithValue("ITEM_CODE", ITEM_CODE)
            CMD.Parameters.AddWithValue("STORE_CODE", STORE_CODE)
            CMD.ExecuteNonQuery()
            If COST <> 0 Then
                CMD = New OleDbCommand("UPDATE WORK_ITEM_T SET ITEM_PRICE = ? WHERE ITEM_CODE = ?", CNN())
                CMD.Parameters.AddWithValue("ITEM_PRICE", COST)
                CMD.Parameters.AddWithValue("ITEM_CODE", ITEM_CODE)
                CMD.ExecuteNonQuery()
                ITEM_CODE_INIT(True)
            End If
            WORK_STOCK_T_REC_INIT(True)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
End Namespace
