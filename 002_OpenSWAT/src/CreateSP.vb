Option Explicit On
Imports ADODB

Module CreateSP
    Public Sub CreateStoredProcedures(ByVal tableName As String, ByVal cnString As String)
        Dim strSQL As String
        Try
            ' Statements run in order. The first failure skips the rest, and procedures already
            ' created stay in the database.
            strSQL = "CREATE PROC " & QuoteName("proc" & tableName & "List") & " AS SELECT * FROM " & QuoteName(tableName) & ";"
            CreateStoredProc(strSQL, cnString)
            ' The table must have ProductID, ProductName and Price columns for these procedures to
            ' run.
            strSQL = "CREATE PROC " & QuoteName("proc" & tableName & "DeleteItem") & _
            "(inProductID NUMBER) AS DELETE FROM " & _
            QuoteName(tableName) & " WHERE ProductID = inProductID;"
            CreateStoredProc(strSQL, cnString)
            strSQL = "CREATE PROC " & QuoteName("proc" & tableName & "AddItem") & _
            "(inProductID NUMBER, inProductName CHAR(20), inPrice DOUBLE) AS " & _
            "INSERT INTO " & QuoteName(tableName) & " (ProductID, ProductName, Price) Values " & _
            "(inProductID, inProductName,inPrice);"
            CreateStoredProc(strSQL, cnString)
            strSQL = "CREATE PROC " & QuoteName("proc" & tableName & "UpdateItem") & "(inProductID NUMBER, " & _
            "inProductName CHAR (20)) AS UPDATE " & QuoteName(tableName) & _
            " SET ProductName = inProductName WHERE ProductID = inProductID;"
            CreateStoredProc(strSQL, cnString)
        Catch ex As System.SystemException
            ' Errors are shown to the user and rethrown, so the caller knows not all four procedures
            ' exist.
            MsgBox(ex.Message)
            Throw
        End Try
    End Sub

    'Source: http://support.microsoft.com/kb/306096
    'How to create a stored procedure by using Visual Basic .NET
    Public Sub CreateStoredProc(ByVal sSQL As String, ByVal cnString As String)
        ' Instantiate a new OleDbCommand.
        Dim cmd As New OleDb.OleDbCommand()

        ' Instantiate a new OleDbConnection.
        Dim cnn As OleDb.OleDbConnection = New OleDb.OleDbConnection(cnString)

        ' Set the OleDbCommand to use the OleDbConnection and
        ' the SQL statement passed into the method.
        cmd.Connection = cnn
        cmd.CommandText = sSQL

        ' Open the connection.
        If cnn.State = ConnectionState.Open Then
            cnn.Close()
        End If
        ' Each statement opens its own connection and runs on its own, with no shared transaction.
        Try
            cnn.Open()

            'Execute the OleDbCommand to create the StoredProc.
            cmd.ExecuteNonQuery()
        Finally
            ' Close the connection and release the command, also when the statement fails.
            cnn.Close()
            cmd.Dispose()
        End Try

    End Sub

    Public Sub CreateLUStoredProcedures(ByVal tableName As String, ByVal cnString As String)
        Dim strSQL As String
        Try
            'Basic LIST Item
            strSQL = "CREATE PROC " & QuoteName("proc" & tableName & "List") & " AS SELECT * FROM " & QuoteName(tableName) & ";"
            CreateStoredProc(strSQL, cnString)
            'Basic DELETE Item
            strSQL = "CREATE PROC " & QuoteName("proc" & tableName & "DeleteItem") & _
            "(inLUID NUMBER) AS DELETE FROM " & _
            QuoteName(tableName) & " WHERE LUID = inLUID;"
            CreateStoredProc(strSQL, cnString)
            'Basic ADD Item
            strSQL = "CREATE PROC " & QuoteName("proc" & tableName & "AddItem") & _
            "(inLUID NUMBER, strValue CHAR(20), strName CHAR(20)) AS " & _
            "INSERT INTO " & QuoteName(tableName) & " (LUID, LUValue, LUName) Values " & _
            "(inLUID, strValue,strName);"
            CreateStoredProc(strSQL, cnString)
            'Basic UPDATE Item
            strSQL = "CREATE PROC " & QuoteName("proc" & tableName & "UpdateItem") & "(inLUID NUMBER, " & _
            "strName CHAR(20)) AS UPDATE " & QuoteName(tableName) & _
            " SET LUName = strName WHERE LUID = inLUID;"
            CreateStoredProc(strSQL, cnString)
        Catch ex As System.SystemException
            MsgBox(ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Wraps a name in brackets and doubles any closing bracket, so a name containing "]" can't end
    ''' the identifier early. For example, "a]b" becomes "[a]]b]".
    ''' </summary>
    Private Function QuoteName(ByVal name As String) As String
        Return "[" & Replace(name, "]", "]]") & "]"
    End Function

    Function AreaCalculator(ByVal cellSize As Double, ByVal noOfCells As Integer) As Double
        Dim area As Double = -99
        ' Area is the cell count times the squared cell size. For example, 30-unit cells × 1000
        ' cells gives 900 × 1000 = 900000.
        Dim CellArea As Double = cellSize ^ 2
        Try
            area = noOfCells * CellArea
            Return area
        Catch ex As Exception
            area = noOfCells * CellArea
            Return area
        End Try

    End Function
End Module
