Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Mono.Data.Sqlite
Imports Xunit

' The dialog works on the global g_OSCfg, so its tests run one after another in this class.
Public Class frmHRUsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own folder and database, and
    ''' Dispose removes them.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "hrus-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly output As New StringWriter()
    ''' <summary>
    ''' Kept so Dispose can restore the console after output has captured the stub Logger's
    ''' messages.
    ''' </summary>
    Private ReadOnly standardOutput As TextWriter = Console.Out
    Private ReadOnly dialog As frmHRUs

    ' Subbasin 1 (95): FRST is 5% of it, S2 is 10/90 of AGRL, slope 5-10 is 20/80 of AGRL S1.
    ' Subbasin 2 (150): every class passes.
    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The database is pointed at and filled before the dialog is made and shown.
        g_OSCfg.PrjDatabasePath = Path.Combine(folder, "project.db")
        g_OSCfg.HruDefKey = False
        Using cnn As New SqliteConnection(g_OSCfg.prjConnectionString())
            cnn.Open()
            ' With thresholds 10/20/30: AGRL is 90/95 and kept, FRST 5/95 ≈ 5.3% is dropped; S2 is
            ' 10/90 ≈ 11% < 20 and dropped; 5-10 is 20/80 = 25% < 30 and dropped, leaving
            ' 1_AGRL_S1_0-5.
            Dim cmd As New SqliteCommand("CREATE TABLE slope (SUBBASIN INTEGER, LU_CODE TEXT, SOIL_CODE TEXT, SLOPE_CODE TEXT, AREA REAL, MEAN_SLOPE REAL);" &
                "INSERT INTO slope VALUES (1, 'AGRL', 'S1', '0-5', 60, 2.5), (1, 'AGRL', 'S1', '5-10', 20, 7.0), (1, 'AGRL', 'S2', '0-5', 10, 3.0)," &
                "(1, 'FRST', 'S1', '5-10', 5, 8.0), (2, 'FRST', 'S3', '0-5', 100, 1.5), (2, 'URBN', 'S3', '0-5', 50, 1.0);", cnn)
            cmd.ExecuteNonQuery()
        End Using
        Console.SetOut(output)
        dialog = New frmHRUs()
        dialog.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Console.SetOut(standardOutput)
        dialog.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Function Query(ByVal sql As String) As DataRowCollection
        Return DBLayer.FetchData(g_OSCfg.prjConnectionString(), sql).Tables(0).Rows
    End Function

    <Fact>
    Public Sub CreateHRUsKeepsTheClassesOverTheThresholdsAndSpreadsTheirAreas()
        dialog.txtLUvalue.Text = "10"
        dialog.txtSoilValue.Text = "20"
        dialog.txtSlpValue.Text = "30"
        dialog.cmdCreateHRUs.PerformClick()

        Dim hrus As DataRowCollection = Query("SELECT HRU_ID, UNIQUECOMB, SLOPE FROM hrus ORDER BY HRU_ID")
        ' HRU_ID counts from 1 across subbasins, and SLOPE is the mean slope, so the 1.0 of URBN
        ' prints as "1".
        Assert.Equal({"1 1_AGRL_S1_0-5 2.5", "2 2_FRST_S3_0-5 1.5", "3 2_URBN_S3_0-5 1"}, hrus.Cast(Of DataRow)().Select(Function(r) r(0) & " " & r(1) & " " & r(2)))
        Dim areas As DataRowCollection = Query("SELECT SUBBASIN, SUM(ARSLP), MAX(ARSUB) FROM dahrus GROUP BY SUBBASIN ORDER BY SUBBASIN")
        ' The 15 units of dropped classes in subbasin 1 are spread over what is kept, so the HRU
        ' areas still add up to 95.
        Assert.Equal(95.0, CDbl(areas(0)(1)), 6)
        Assert.Equal(150.0, CDbl(areas(1)(1)), 6)
        ' Nothing is dropped in subbasin 2, so its summed HRU area equals its subbasin area,
        ' ARSUB.
        Assert.Equal(areas(1)(2), areas(1)(1))

        Dim report As String = File.ReadAllText(Path.Combine(folder, clsHRULandUseSoilSlopeReport.ReportFileName))
        Assert.Contains("Land use threshold (%): 10", report)
        Assert.Contains("Slope threshold (%): 30", report)
        ' The last column is findAvgArea(150, 50), that is 50 of 150 = 33.33%.
        Assert.Contains("2" & vbTab & "URBN" & vbTab & "S3" & vbTab & "0-5" & vbTab & "50.00" & vbTab & "33.33", report)
        Assert.True(g_OSCfg.HruDefKey)
        Assert.False(dialog.Visible)
    End Sub

    <Fact>
    Public Sub CreateHRUsKeepsCodesThatArePrefixesOfOthersApart()
        ' Subbasin 3 has AG beside AGRL and S1 beside S10; AGRL is 80%, AG 20%, and within AGRL S1
        ' is 75%, S10 25%, so the dialog's starting thresholds keep all three.
        DBLayer.FetchData(g_OSCfg.prjConnectionString(), "INSERT INTO slope VALUES (3, 'AGRL', 'S10', '0-5', 20, 4.0), (3, 'AGRL', 'S1', '0-5', 60, 2.0), (3, 'AG', 'S1', '0-5', 20, 1.0)")
        dialog.cmdCreateHRUs.PerformClick()

        Dim rows As String() = {"3_AG_S1_0-5 1 20 20", "3_AGRL_S1_0-5 2 60 60", "3_AGRL_S10_0-5 4 20 20"}
        ' Each class keeps only its own area (20, 60, 20), so no code is matched by prefix; the
        ' expected order puts AG before AGRL and S1 before S10.
        Assert.Equal(rows, Query("SELECT UNIQUECOMB, SLOPE, ARSO, ARSLP FROM hrus WHERE SUBBASIN = 3 ORDER BY HRU_ID").Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Equal(rows, Query("SELECT UNIQUECOMB, SLOPE, ARSO, ARSLP FROM dahrus WHERE SUBBASIN = 3 ORDER BY HRU_ID").Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray)))
    End Sub

    <Fact>
    Public Sub BlankThresholdShowsTheProblemAndLeavesHRUsUndefined()
        ' A threshold of only a space goes to the stub Logger, which prints "title: message", so
        ' the title is found in the captured output.
        dialog.txtSoilValue.Text = " "
        dialog.cmdCreateHRUs.PerformClick()
        Assert.Contains("Define HRUs Problem: ", output.ToString())
        Assert.False(g_OSCfg.HruDefKey)
        Assert.True(dialog.Visible)
    End Sub

    <Fact>
    Public Sub SlidersPushTheirValuesIntoTheBoxes()
        ' OnScroll is protected, and setting Value raises only ValueChanged, so it is invoked by
        ' reflection to raise Scroll as a drag would.
        Dim onScroll As MethodInfo = GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each pair In {Tuple.Create(dialog.slLU, dialog.txtLUvalue), Tuple.Create(dialog.slLS, dialog.txtSoilValue), Tuple.Create(dialog.slSlp, dialog.txtSlpValue)}
            pair.Item1.Value = 35
            onScroll.Invoke(pair.Item1, {EventArgs.Empty})
            Assert.Equal("35", pair.Item2.Text)
        Next
    End Sub

    <Fact>
    Public Sub CancelAndCloseHideTheDialogAndKeepItsSettings()
        dialog.txtSoilValue.Text = "12"
        dialog.cmdCancelCreation.PerformClick()
        Assert.False(dialog.Visible)
        dialog.Show()
        ' Close on a form shown with Show would normally dispose it; here the dialog stays
        ' undisposed and keeps its text, so reopening shows the earlier settings.
        dialog.Close()
        Assert.False(dialog.Visible)
        Assert.False(dialog.IsDisposed)
        Assert.Equal("12", dialog.txtSoilValue.Text)
        Assert.False(g_OSCfg.HruDefKey)
    End Sub
End Class
