Imports System.IO

''' <summary>
''' The report of an HRU definition: a plain-text file beside the project database.
''' </summary>
Public Class clsHRULandUseSoilSlopeReport
    Public Const ReportFileName As String = "HRULandUseSoilSlopeReport.txt"

    ''' <summary>
    ''' Writes the three thresholds, then one line per dahrus row: subbasin, land use, soil, slope
    ''' class, HRU area and its percent of the subbasin's area.
    ''' </summary>
    Public Sub generateHRUReport(ByVal luThreshold As String, ByVal soilThreshold As String, ByVal slopeThreshold As String)
        Dim aSet As DataSet = DBLayer.FetchData(g_OSCfg.prjConnectionString(), "SELECT SUBBASIN, ARSUB, LANDUSE, SOIL, SLP, ARSLP FROM dahrus ORDER BY HRU_ID")
        Using report As New StreamWriter(Path.Combine(Path.GetDirectoryName(Path.GetFullPath(g_OSCfg.PrjDatabasePath)), ReportFileName))
            report.WriteLine("HRU definition: land use, soil and slope thresholds")
            report.WriteLine("Land use threshold (%): " & luThreshold)
            report.WriteLine("Soil threshold (%): " & soilThreshold)
            report.WriteLine("Slope threshold (%): " & slopeThreshold)
            report.WriteLine()
            report.WriteLine(String.Join(vbTab, "SUBBASIN", "LANDUSE", "SOIL", "SLOPE CLASS", "AREA", "% OF SUBBASIN"))
            For Each row As DataRow In aSet.Tables(0).Rows
                report.WriteLine(String.Join(vbTab, row("SUBBASIN"), row("LANDUSE"), row("SOIL"), row("SLP"), Format(row("ARSLP"), "0.00"), Format(Util.findAvgArea(row("ARSUB"), row("ARSLP")), "0.00")))
            Next
        End Using
    End Sub
End Class
