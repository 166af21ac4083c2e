' Builds hydrologic response units (HRUs) for each subbasin from the slope table. The first pass
' keeps land use, soil and slope classes whose share passes the three thresholds typed or slid on
' the form, and writes them to the hrus table. The second pass reads those kept rows back and
' spreads each subbasin's whole area over them in proportion to the kept areas, then writes the
' dahrus table. The current subbasin ID, land use code and soil code pass between the nested loops
' through three private properties, which feed the SQL builders. When the user closes the form it
' is only hidden, so its settings survive until it is shown again.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Data
Imports System.Object
Imports MapWinGIS
Imports MapWinUtility
Imports Microsoft.VisualBasic

Public Class frmHRUs

    ''' <summary>
    ''' Backing store for SubBID, the subbasin being processed by whichever pass of
    ''' cmdCreateHRUs_Click is running.
    ''' </summary>
    Private subbasinID As Integer
    ''' <summary>
    ''' Backing store for LUCode, the land use code placed into the soil and slope queries.
    ''' </summary>
    Private mLUCode As String
    ''' <summary>
    ''' Backing store for SoilCode, the soil code placed into the slope queries.
    ''' </summary>
    Private mSoilCode As String

    Private Sub slLU_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slLU.Scroll

        ' The text box, not the slider, is what cmdCreateHRUs_Click parses, so a value typed by
        ' hand counts as well.
        txtLUvalue.Text = slLU.Value

    End Sub

    Private Sub slLS_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slLS.Scroll

        txtSoilValue.Text = slLS.Value

    End Sub
    Private Sub slSlp_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slSlp.Scroll

        txtSlpValue.Text = slSlp.Value

    End Sub

    Private Sub frmHRUs_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Only a close started by the user is turned into a hide; other close reasons, such as
        ' application exit, go ahead normally.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True

            Me.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Works in two passes over one list of subbasins: it filters classes into hrus, then
    ''' distributes areas into dahrus. Any exception from a query or from parsing a threshold text
    ''' is caught below, which restores the cursor and shows the message, leaving HruDefKey
    ''' unchanged.
    ''' </summary>
    Private Sub cmdCreateHRUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateHRUs.Click

        ' First make sure the field table in the Access database
        ' is correct through the reset procedure.

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        'HRUs Table
        Dim existHru As Boolean = DBLayer.IsTableExist("hrus", g_OSCfg.prjConnectionString())
        ' Dropping before creating means each run starts from empty tables, matching iRow
        ' restarting at 1.
        If existHru = True Then
            DBLayer.dropTable("hrus", g_OSCfg.prjConnectionString())
        End If
        DBLayer.createHRUsTable(g_OSCfg.prjConnectionString())


        Dim ExistDahru As Boolean = DBLayer.IsTableExist("dahrus", g_OSCfg.prjConnectionString())
        If ExistDahru = True Then
            DBLayer.dropTable("dahrus", g_OSCfg.prjConnectionString())
        End If
        DBLayer.createDistAreaHRUsTable(g_OSCfg.prjConnectionString())

        Dim aSet As DataSet
        Dim qGeneral As String
        Dim nRows, xRow As Integer
        Dim iRow As Integer = 1
        Try
            aSet = New DataSet
            ' One row per subbasin with its total area; the row count nRows also bounds the second
            ' pass.
            qGeneral = " SELECT slope.SUBBASIN, SUM ( slope.AREA) AS Subbasin_Area FROM(slope) GROUP BY slope.SUBBASIN;"
            aSet = DBLayer.FetchData(g_OSCfg.prjConnectionString(), qGeneral)

            nRows = aSet.Tables(0).Rows.Count
            For xRow = 0 To nRows - 1
                Dim nRows_Q_LU As Integer = 0
                Dim xRow_Q_LU As Integer
                Dim aSet_Q_LU As DataSet
                aSet_Q_LU = New DataSet
                ' SubBID must be set before the query builders read it for this subbasin's land
                ' use, soil and slope queries.
                SubBID = CInt(aSet.Tables(0).Rows(xRow)("SUBBASIN"))
                ' The land use query reuses the alias Subbasin_Area, so in aSet_Q_LU that column
                ' holds the land use's own area.
                aSet_Q_LU = DBLayer.FetchData(g_OSCfg.prjConnectionString(), getQGetLUAreaBySubbasinID(SubBID))
                nRows_Q_LU = aSet_Q_LU.Tables(0).Rows.Count
                For xRow_Q_LU = 0 To nRows_Q_LU - 1
                    Dim land_Use_area As Double
                    Dim nRows_ssArea As Integer = 0
                    Dim xRow_ssArea As Integer
                    Dim aSet_ssArea As DataSet
                    aSet_ssArea = New DataSet
                    ' Util.findAvgArea derives the value tested against the land use threshold
                    ' from the subbasin total and this land use's area.
                    land_Use_area = Util.findAvgArea(aSet.Tables(0).Rows(xRow)("Subbasin_Area"), aSet_Q_LU.Tables(0).Rows(xRow_Q_LU)("Subbasin_Area"))
                    If optPerc.Checked = True Then
                        ' The test is >=, so a value equal to the threshold is kept; a non-numeric
                        ' threshold text makes Double.Parse throw, which the Catch below reports.
                        If land_Use_area >= Double.Parse(Trim(txtLUvalue.Text)) Then
                            ' LUCode is set only here, and the soil loop runs only when rows were
                            ' fetched here, so the soil and slope queries always get the current
                            ' land use's code.
                            LUCode = aSet_Q_LU.Tables(0).Rows(xRow_Q_LU)("LU_CODE")
                            aSet_ssArea = DBLayer.FetchData(g_OSCfg.prjConnectionString(), getQGetSoilClassAreaBySubbasinID_LU(SubBID, LUCode))
                            nRows_ssArea = aSet_ssArea.Tables(0).Rows.Count
                        End If
                    ElseIf optArea.Checked = True Then

                    End If

                    ' nRows_ssArea starts at 0 on every land use, so a land use below the
                    ' threshold skips this loop instead of reusing the previous land use's soil
                    ' rows.
                    For xRow_ssArea = 0 To nRows_ssArea - 1
                        Dim soil_Area As Double
                        Dim nRows_sl As Integer = 0
                        Dim xRow_sl As Integer
                        Dim aSet_sl As DataSet
                        aSet_sl = New DataSet
                        ' Soil classes are measured against their land use's area, not against the
                        ' subbasin.
                        soil_Area = Util.findAvgArea(aSet_Q_LU.Tables(0).Rows(xRow_Q_LU)("Subbasin_Area"), aSet_ssArea.Tables(0).Rows(xRow_ssArea).Item("Soil_Area"))
                        If optPerc.Checked Then
                            If soil_Area >= Double.Parse(Trim(txtSoilValue.Text)) Then
                                SoilCode = aSet_ssArea.Tables(0).Rows(xRow_ssArea).Item("SOIL_CODE")
                                aSet_sl = DBLayer.FetchData(g_OSCfg.prjConnectionString(), getQGetSlopeAreaBySubbasinID_LU_Soil(SubBID, LUCode, SoilCode))
                                nRows_sl = aSet_sl.Tables(0).Rows.Count
                            End If
                        ElseIf optArea.Checked Then

                        End If

                        For xRow_sl = 0 To nRows_sl - 1
                            Dim slope_Area As Double
                            Dim uniqueID, HRUid As String
                            Dim mean_slope As Double
                            ' Slope classes are measured against the area of their soil class.
                            slope_Area = Util.findAvgArea(aSet_ssArea.Tables(0).Rows(xRow_ssArea).Item("Soil_Area"), aSet_sl.Tables(0).Rows(xRow_sl).Item("Slope_Area"))
                            If optPerc.Checked Then
                                If slope_Area >= Double.Parse(Trim(txtSlpValue.Text)) Then

                                    Dim sbStr As String = Trim(aSet.Tables(0).Rows(xRow)("SUBBASIN"))
                                    Dim luStr As String = Trim(aSet_Q_LU.Tables(0).Rows(xRow_Q_LU)("LU_CODE"))
                                    Dim soilStr As String = Trim(aSet_ssArea.Tables(0).Rows(xRow_ssArea)("SOIL_CODE"))
                                    Dim slpStr As String = Trim(aSet_sl.Tables(0).Rows(xRow_sl)("SLOPE_CODE"))
                                    ' For example, subbasin 3, land use AGRL, soil S1 and slope
                                    ' 0-5 give the ID 3_AGRL_S1_0-5.
                                    uniqueID = sbStr + "_" + luStr + "_" + soilStr + "_" + slpStr
                                    ' Any CR+LF pair inside a code is removed so the ID stays on
                                    ' one line.
                                    HRUid = uniqueID.Replace(vbCrLf, "")
                                    Dim msDset As New DataSet
                                    Dim mnRows As Integer
                                    msDset = DBLayer.FetchData(g_OSCfg.prjConnectionString(), getMeanSlope(slpStr, CInt(sbStr), luStr, soilStr))

                                    mnRows = msDset.Tables(0).Rows.Count

                                    ' Takes MEAN_SLOPE from the first matching slope row, or 0
                                    ' when no row matches.
                                    mean_slope = 0.0
                                    If mnRows > 0 Then
                                        mean_slope = msDset.Tables(0).Rows(0)("MEAN_SLOPE")
                                    Else
                                        mean_slope = 0.0
                                    End If
                                    ' iRow numbers the kept HRUs from 1 in creation order, running
                                    ' on across all subbasins.
                                    DBLayer.AddHRUs(g_OSCfg.prjConnectionString(), aSet.Tables(0).Rows(xRow)("SUBBASIN"), aSet.Tables(0).Rows(xRow)("Subbasin_Area"), aSet_Q_LU.Tables(0).Rows(xRow_Q_LU)("LU_CODE"), aSet_Q_LU.Tables(0).Rows(xRow_Q_LU)("Subbasin_Area"), aSet_ssArea.Tables(0).Rows(xRow_ssArea)("SOIL_CODE"), aSet_ssArea.Tables(0).Rows(xRow_ssArea)("Soil_Area"), aSet_sl.Tables(0).Rows(xRow_sl)("SLOPE_CODE"), aSet_sl.Tables(0).Rows(xRow_sl)("Slope_Area"), mean_slope, Trim(HRUid), iRow)
                                    iRow = iRow + 1
                                End If
                            ElseIf optArea.Checked Then

                            End If
                        Next
                    Next
                Next
            Next
            'Calculate distributed HRUs
            Dim sb_xrows As Integer
            Dim sbArea As Double
            ' Second pass: reads back what the first pass wrote to hrus, so only kept classes take
            ' part in the distribution.
            For sb_xrows = 0 To nRows - 1
                Dim land_Area As Double
                Dim lu_nrows As Integer = 0
                Dim lu_xrows As Integer
                Dim sb_aSet_Q_LU As DataSet
                sb_aSet_Q_LU = New DataSet
                land_Area = 0
                sbArea = 0
                SubBID = aSet.Tables(0).Rows(sb_xrows)("SUBBASIN")
                sbArea = aSet.Tables(0).Rows(sb_xrows)("Subbasin_Area")
                sb_aSet_Q_LU = DBLayer.FetchData(g_OSCfg.prjConnectionString(), getDistLUAreaBySubbasinID(SubBID))
                lu_nrows = sb_aSet_Q_LU.Tables(0).Rows.Count
                ' land_Area adds up only the kept land uses, so area from dropped land uses is
                ' shared out among the kept ones.
                For sumLUArea = 0 To lu_nrows - 1
                    land_Area = land_Area + sb_aSet_Q_LU.Tables(0).Rows(sumLUArea)("ARLU")
                Next
                For lu_xrows = 0 To lu_nrows - 1
                    Dim luArea, DistHruArea, Frac_LU_SB_Area As Double
                    luArea = 0
                    DistHruArea = 0
                    Frac_LU_SB_Area = 0
                    Dim soilArea_sum As Double
                    soilArea_sum = 0
                    Dim sb_Soil As DataSet
                    Dim sb_nSoilRows, sb_xSoilRows As Integer
                    sb_Soil = New DataSet
                    sb_nSoilRows = 0
                    LUCode = sb_aSet_Q_LU.Tables(0).Rows(lu_xrows)("LANDUSE")
                    luArea = sb_aSet_Q_LU.Tables(0).Rows(lu_xrows)("ARLU")
                    Frac_LU_SB_Area = luArea / land_Area
                    ' For example, with sbArea 100 and kept ARLU values 30 and 50, land_Area is 80
                    ' and the first land use gets 100 * 30 / 80 = 37.5, the second 62.5.
                    DistHruArea = sbArea * Frac_LU_SB_Area
                    sb_Soil = DBLayer.FetchData(g_OSCfg.prjConnectionString(), getDistSoilAreaBySubbasinIDAndLUCode(SubBID, LUCode))
                    sb_nSoilRows = sb_Soil.Tables(0).Rows.Count
                    'Start soil loop
                    For soilSumArea = 0 To sb_nSoilRows - 1
                        ' soilArea_sum covers only the soils kept under this land use, so the soil
                        ' fractions below add up to 1.
                        soilArea_sum = soilArea_sum + sb_Soil.Tables(0).Rows(soilSumArea)("ARSO")
                    Next
                    For sb_xSoilRows = 0 To sb_nSoilRows - 1
                        Dim soilArea, soilDistHRUArea, fracSoilArea As Double
                        soilArea = 0
                        soilDistHRUArea = 0
                        fracSoilArea = 0
                        Dim sumSlopeArea As Double
                        sumSlopeArea = 0
                        Dim sb_slope As DataSet
                        Dim sb_nSlopeRows, sb_xSlopeRows As Integer
                        sb_slope = New DataSet
                        sb_nSlopeRows = 0
                        SoilCode = sb_Soil.Tables(0).Rows(sb_xSoilRows)("SOIL")
                        soilArea = sb_Soil.Tables(0).Rows(sb_xSoilRows)("ARSO")
                        fracSoilArea = soilArea / soilArea_sum
                        ' For example, a land use share of 37.5 with kept ARSO values 10 and 20
                        ' gives the soils 12.5 and 25.
                        soilDistHRUArea = DistHruArea * fracSoilArea
                        sb_slope = DBLayer.FetchData(g_OSCfg.prjConnectionString(), getDistSlopeAreaBySubbasin_LUCode_SoilCode(SubBID, LUCode, SoilCode))
                        sb_nSlopeRows = sb_slope.Tables(0).Rows.Count
                        For sumSlp = 0 To sb_nSlopeRows - 1
                            ' The slope fractions are normalised over the kept slopes in the same
                            ' way, so the slope areas of one soil add up to soilDistHRUArea.
                            sumSlopeArea = sumSlopeArea + Double.Parse(sb_slope.Tables(0).Rows(sumSlp).Item("ARSLP"))
                        Next
                        For sb_xSlopeRows = 0 To sb_nSlopeRows - 1
                            Dim slopeArea, distSlopeArea, fracSlopeArea As Double
                            Dim slpCode, uniqueID As String
                            Dim hruSlope As Double
                            Dim HRUid As Integer
                            slopeArea = 0
                            distSlopeArea = 0
                            fracSlopeArea = 0
                            slpCode = ""
                            uniqueID = ""
                            hruSlope = 0
                            HRUid = 0
                            slpCode = sb_slope.Tables(0).Rows(sb_xSlopeRows).Item("SLP")
                            slopeArea = sb_slope.Tables(0).Rows(sb_xSlopeRows).Item("ARSLP")
                            fracSlopeArea = slopeArea / sumSlopeArea
                            ' Continuing the example, a soil share of 12.5 with ARSLP values 1 and
                            ' 4 gives the slopes 2.5 and 10.
                            distSlopeArea = fracSlopeArea * soilDistHRUArea
                            ' UNIQUECOMB, SLOPE and HRU_ID are copied unchanged from the hrus row
                            ' into the dahrus row.
                            uniqueID = sb_slope.Tables(0).Rows(sb_xSlopeRows).Item("UNIQUECOMB")
                            hruSlope = Double.Parse(sb_slope.Tables(0).Rows(sb_xSlopeRows).Item("SLOPE"))
                            HRUid = Integer.Parse(sb_slope.Tables(0).Rows(sb_xSlopeRows).Item("HRU_ID"))
                            'Add distributed HRU
                            DBLayer.AddDistAreaHRUs(g_OSCfg.prjConnectionString(), SubBID, sbArea, LUCode, DistHruArea, SoilCode, soilDistHRUArea, slpCode, distSlopeArea, hruSlope, uniqueID, HRUid)
                        Next

                    Next

                Next
            Next

            Dim udHRU As New clsHRULandUseSoilSlopeReport
            ' The report is produced only after both tables are filled and receives the three
            ' threshold texts as typed.
            udHRU.generateHRUReport(txtLUvalue.Text, txtSoilValue.Text, txtSlpValue.Text)

            Me.Cursor = System.Windows.Forms.Cursors.Default
            MapWinUtility.Logger.Msg("HRUs definition successfully completed!", MsgBoxStyle.OkOnly, "HRU Definition")
            ' HruDefKey is set only on this success path, after both passes and the report.
            g_OSCfg.HruDefKey = True
            Me.Hide()

        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MapWinUtility.Logger.Msg(ex.Message, MsgBoxStyle.OkOnly, "Define HRUs Problem")

        End Try
    End Sub

    ''' <summary>
    ''' Shared between both passes; each subbasin iteration sets it before building its queries.
    ''' </summary>
    Private Property SubBID() As Integer
        Get
            Return subbasinID
        End Get
        Set(ByVal value As Integer)
            subbasinID = value
        End Set
    End Property

    Private Property LUCode() As String
        Get
            Return mLUCode
        End Get
        Set(ByVal value As String)
            mLUCode = value
        End Set
    End Property

    Private Property SoilCode() As String
        Get
            Return mSoilCode
        End Get
        Set(ByVal value As String)
            mSoilCode = value
        End Set
    End Property

    ''' <summary>
    ''' sID is an Integer concatenated without quotes; the alias Subbasin_Area here is the land
    ''' use's area within the subbasin.
    ''' </summary>
    Private Function getQGetLUAreaBySubbasinID(ByVal sID As Integer) As String
        Return "SELECT slope.LU_CODE , SUM ( slope.AREA) AS Subbasin_Area FROM(slope) WHERE(slope.SUBBASIN = " & sID & ") GROUP BY slope.LU_CODE;"
    End Function

    Private Function getQGetSoilClassAreaBySubbasinID_LU(ByVal sID As Integer, ByVal lCode As String) As String
        ' Codes are compared whole, so a code that is a prefix of another keeps only its own rows.
        ' Doubling single quotes keeps a quote in a code from ending the SQL literal.
        Return "SELECT [slope].[SOIL_CODE] ,SUM ( [slope].[AREA]) AS [Soil_Area] FROM([slope]) WHERE (([slope].[SUBBASIN] = " & sID & ") And ([slope].[LU_CODE] = '" & Replace(lCode, "'", "''") & "')) GROUP BY [slope].[SOIL_CODE];"
    End Function
    ''' <summary>
    ''' Gives the slope class areas for one subbasin, land use and soil combination; its Slope_Area
    ''' sums are compared against the soil area by the caller.
    ''' </summary>
    Private Function getQGetSlopeAreaBySubbasinID_LU_Soil(ByVal sID As Integer, ByVal lCode As String, ByVal sCode As String) As String
        Return "SELECT slope.SLOPE_CODE , SUM ( slope.AREA) AS Slope_Area FROM(slope) WHERE(slope.SUBBASIN = " & sID & " And slope.LU_CODE = '" & Replace(lCode, "'", "''") & "' And slope.SOIL_CODE = '" & Replace(sCode, "'", "''") & "'  ) GROUP BY slope.SLOPE_CODE;"
    End Function
    ''' <summary>
    ''' Has no GROUP BY, so it can return several rows for one combination; the caller reads only
    ''' the first.
    ''' </summary>
    Private Function getMeanSlope(ByVal slopeCode As String, ByVal sID As Integer, ByVal lCode As String, ByVal sCode As String) As String
        Return "SELECT slope.MEAN_SLOPE FROM(slope) WHERE slope.SLOPE_CODE = '" & Replace(slopeCode, "'", "''") & "' AND slope.SUBBASIN = " & sID & " And slope.LU_CODE = '" & Replace(lCode, "'", "''") & "' And slope.SOIL_CODE = '" & Replace(sCode, "'", "''") & "'"
    End Function

    ''' <summary>
    ''' DISTINCT makes a land use that appears on many hrus rows with the same ARLU count once in
    ''' the caller's sum.
    ''' </summary>
    Private Function getDistLUAreaBySubbasinID(ByVal sID As Integer) As String
        Return "SELECT DISTINCT hrus.LANDUSE, hrus.ARLU FROM(hrus) WHERE hrus.SUBBASIN = " & sID & ";"
    End Function

    ''' <summary>
    ''' DISTINCT on the soil and ARSO pair makes each soil count once per land use in soilArea_sum.
    ''' </summary>
    Private Function getDistSoilAreaBySubbasinIDAndLUCode(ByVal sID As Integer, ByVal lCode As String) As String
        Return "SELECT DISTINCT hrus.SOIL, hrus.ARSO FROM(hrus) WHERE hrus.SUBBASIN= " & sID & " And hrus.LANDUSE = '" & Replace(lCode, "'", "''") & "';"
    End Function

    ''' <summary>
    ''' DISTINCT applies to all five columns together, so rows differing only in HRU_ID or
    ''' UNIQUECOMB are each returned and each summed.
    ''' </summary>
    Private Function getDistSlopeAreaBySubbasin_LUCode_SoilCode(ByVal sID As Integer, ByVal lCode As String, ByVal sCode As String) As String
        Return "SELECT DISTINCT hrus.SLP, hrus.ARSLP, hrus.UNIQUECOMB, hrus.SLOPE, hrus.HRU_ID FROM(hrus)WHERE hrus.SUBBASIN = " & sID & " AND hrus.LANDUSE = '" & Replace(lCode, "'", "''") & "' AND hrus.SOIL = '" & Replace(sCode, "'", "''") & "';"
    End Function

    Private Sub optArea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optArea.CheckedChanged

        ' Captions change only when this option becomes checked; the percentage handler sets them
        ' back.
        If optArea.Checked = True Then
            grpLu.Text = "Land use area over subbasin area "
            grpSoils.Text = "Soil Class area over land use area "
            grpSlope.Text = "Slope Class area over soil area "
            lblArea1.Text = "hectares"
            lblArea2.Text = "hectares"
            lblArea3.Text = "hectares"

        End If

    End Sub


    Private Sub optPct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPct.CheckedChanged

        ' Restores the percentage captions and units when optPerc is the checked option.
        If optPerc.Checked = True Then
            grpLu.Text = "Land use percentage (%) over subbasin area "
            grpSoils.Text = "Soil class percentage (%) over land use area"
            grpSlope.Text = "Slope class percentage (%) over soil area"
            lblArea1.Text = "%"
            lblArea2.Text = "%"
            lblArea3.Text = "%"

        End If

    End Sub

    Private Sub cmdCancelCreation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelCreation.Click
        ' Hides without touching the database, so tables from an earlier run stay as they were.
        Me.Hide()
    End Sub


    ' *************************************************************
    '''	<summary>
    '''	Load form event handler.
    '''	</summary>
    ' *************************************************************
    Private Sub frmHRUs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
