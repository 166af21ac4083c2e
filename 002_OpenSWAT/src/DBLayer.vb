Imports Mono.Data.Sqlite

''' <summary>
''' Data access to the project database, a SQLite file opened through Mono.Data.Sqlite. Each call
''' opens its own connection from the connection string it is given.
''' </summary>
Public Module DBLayer
    ' hrus and dahrus share these columns, in the order of AddHRUs's values.
    Private ReadOnly HRUColumns() As String = {"SUBBASIN", "ARSUB", "LANDUSE", "ARLU", "SOIL", "ARSO", "SLP", "ARSLP", "SLOPE", "UNIQUECOMB", "HRU_ID"}
    ''' <summary>
    ''' Paired with HRUColumns by index, so both arrays must keep the same length and order.
    ''' </summary>
    Private ReadOnly HRUColumnTypes() As String = {"INTEGER", "REAL", "TEXT", "REAL", "TEXT", "REAL", "TEXT", "REAL", "REAL", "TEXT", "INTEGER"}

    Public Function IsTableExist(ByVal tableName As String, ByVal connectionString As String) As Boolean
        Using cnn As New SqliteConnection(connectionString)
            cnn.Open()
            ' Only entries of type 'table' count, so a view or index with this name gives False.
            Dim cmd As New SqliteCommand("SELECT COUNT(*) FROM sqlite_master WHERE type = 'table' AND name = @name", cnn)
            cmd.Parameters.AddWithValue("@name", tableName)
            Return CLng(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    Public Sub dropTable(ByVal tableName As String, ByVal connectionString As String)
        ' The name is bracket-quoted with any ] doubled, so names with spaces or brackets still
        ' work; SQLite raises an error if the table does not exist, since there is no IF EXISTS.
        Execute("DROP TABLE [" & Replace(tableName, "]", "]]") & "]", connectionString)
    End Sub

    Public Sub createHRUsTable(ByVal connectionString As String)
        ' CREATE TABLE has no IF NOT EXISTS, so this fails if hrus already exists.
        createHRUColumnsTable("hrus", connectionString)
    End Sub

    Public Sub createDistAreaHRUsTable(ByVal connectionString As String)
        createHRUColumnsTable("dahrus", connectionString)
    End Sub

    ''' <summary>
    ''' The adapter opens and closes its own connection, and each result set of the SQL becomes one
    ''' table, in order, so a single SELECT lands in Tables(0).
    ''' </summary>
    Public Function FetchData(ByVal connectionString As String, ByVal sql As String) As DataSet
        Dim aSet As New DataSet
        Using adapter As New SqliteDataAdapter(sql, connectionString)
            adapter.Fill(aSet)
        End Using
        Return aSet
    End Function

    ''' <summary>
    ''' The values go in positionally, in HRUColumns order, so swapping two arguments stores them
    ''' under the wrong columns.
    ''' </summary>
    Public Sub AddHRUs(ByVal connectionString As String, ByVal subbasin As Object, ByVal arSub As Object, ByVal landUse As Object, ByVal arLU As Object, ByVal soil As Object, ByVal arSo As Object, ByVal slp As Object, ByVal arSlp As Object, ByVal slope As Object, ByVal uniqueComb As Object, ByVal hruID As Object)
        insertHRU("hrus", connectionString, {subbasin, arSub, landUse, arLU, soil, arSo, slp, arSlp, slope, uniqueComb, hruID})
    End Sub

    Public Sub AddDistAreaHRUs(ByVal connectionString As String, ByVal subbasin As Object, ByVal arSub As Object, ByVal landUse As Object, ByVal arLU As Object, ByVal soil As Object, ByVal arSo As Object, ByVal slp As Object, ByVal arSlp As Object, ByVal slope As Object, ByVal uniqueComb As Object, ByVal hruID As Object)
        insertHRU("dahrus", connectionString, {subbasin, arSub, landUse, arLU, soil, arSo, slp, arSlp, slope, uniqueComb, hruID})
    End Sub

    Private Sub createHRUColumnsTable(ByVal tableName As String, ByVal connectionString As String)
        ' For "hrus" this gives "CREATE TABLE hrus (SUBBASIN INTEGER, ARSUB REAL, ..., HRU_ID
        ' INTEGER)"; the name goes in unquoted, which holds for the two fixed names passed here.
        Execute("CREATE TABLE " & tableName & " (" & String.Join(", ", HRUColumns.Select(Function(c, i) c & " " & HRUColumnTypes(i))) & ")", connectionString)
    End Sub

    Private Sub insertHRU(ByVal tableName As String, ByVal connectionString As String, ByVal values() As Object)
        Using cnn As New SqliteConnection(connectionString)
            cnn.Open()
            ' Builds, for example, "INSERT INTO dahrus (SUBBASIN, ..., HRU_ID) VALUES (@SUBBASIN,
            ' ..., @HRU_ID)", with one named parameter per column.
            Dim cmd As New SqliteCommand("INSERT INTO " & tableName & " (" & String.Join(", ", HRUColumns) & ") VALUES (" & String.Join(", ", HRUColumns.Select(Function(c) "@" & c)) & ")", cnn)
            For i As Integer = 0 To HRUColumns.Length - 1
                ' values(i) binds to column i, so an array shorter than the 11 columns throws here
                ' before anything is written.
                cmd.Parameters.AddWithValue("@" & HRUColumns(i), values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub Execute(ByVal sql As String, ByVal connectionString As String)
        Using cnn As New SqliteConnection(connectionString)
            cnn.Open()
            ' The Using block disposes the connection even when the statement throws.
            Dim cmd As New SqliteCommand(sql, cnn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module
