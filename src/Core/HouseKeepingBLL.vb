Imports System.Configuration
Imports Cylaza.Sysatro.CAS.Domain
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core

    ' Cleaning requests and the master data they name, in the database of connection string "HouseKeeping".
    Public Class HouseKeepingBLL

        ''' <summary>
        ''' Each call opens its own connection; the caller owns it and must dispose it, as Fill and
        ''' InsertNewRequest do with Using.
        ''' </summary>
        Private Function OpenConnection() As NpgsqlConnection
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("HouseKeeping").ConnectionString)
            con.Open()
            Return con
        End Function

        ''' <summary>
        ''' Runs one query and copies every row into a new DataTable; the connection is closed
        ''' before returning, so the table is detached. Parameters bind by name to the @
        ''' placeholders.
        ''' </summary>
        Private Function Fill(ByVal sSql As String, ByVal ParamArray params() As NpgsqlParameter) As DataTable
            Dim dt As New DataTable
            Using con As NpgsqlConnection = OpenConnection(), cmd As New NpgsqlCommand(sSql, con)
                cmd.Parameters.AddRange(params)
                Using da As New NpgsqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ' The requests, newest first; sSearchQ is the page's own condition, beginning with AND.
        Public Function RetriveCleaningRequest(ByVal sSearchQ As String) As DataTable
            ' WHERE 1 = 1 lets sSearchQ start with AND, and an empty sSearchQ returns every row. A
            ' request without a location shows its station and bed, e.g. bed SW-102 of SURGICAL
            ' WARD gives "SURGICAL WARD / SW-102". A priority other than F or L comes out NULL,
            ' and any status other than P, NULL included, shows as Cleaned. HKC_CODE breaks ties
            ' between equal request dates.
            Return Fill("SELECT HK_CLEANING.REQ_DATE AS ""REQ_DATE"", " &
                        "       COALESCE(HK_LOCATIONS.HLC_LOCATION, NURSTATION.NSC_DESC || ' / ' || BED.BDC_NO) AS ""LOCATIONTOCLEAN"", " &
                        "       USERS.USC_NAME AS ""USC_NAME"", HK_CLEANING.REQ_REMARKS AS ""REQ_REMARKS"", " &
                        "       CASE HK_CLEANING.PRIORITY WHEN 'F' THEN 'High' WHEN 'L' THEN 'Low' END AS ""PRIORITY"", " &
                        "       CASE HK_CLEANING.STATUS WHEN 'P' THEN 'Pending' ELSE 'Cleaned' END AS ""Status"" " &
                        "  FROM HK_CLEANING " &
                        "  LEFT JOIN HK_LOCATIONS ON HK_LOCATIONS.HLC_CODE = HK_CLEANING.HLC_CODE " &
                        "  LEFT JOIN BED ON BED.BD_CODE = HK_CLEANING.BD_CODE " &
                        "  LEFT JOIN NURSTATION ON NURSTATION.NSC_CODE = BED.NSC_CODE " &
                        "  LEFT JOIN USERS ON USERS.USC_CODE = HK_CLEANING.USC_CODE " &
                        " WHERE 1 = 1 " & sSearchQ &
                        " ORDER BY HK_CLEANING.REQ_DATE DESC, HK_CLEANING.HKC_CODE DESC")
        End Function

        ' Beds whose number holds sFilter; only station sNsCode and bed sBedCode when they are given.
        Public Function GetBedDet(ByVal sFilter As String, ByVal sNsCode As String, ByVal sBedCode As String) As DataTable
            ' Nothing becomes "". An empty @nscode or @bedcode switches its condition off, and an
            ' empty filter matches every bed. Matching ignores case, so "mw-10" finds MW-101; %
            ' and _ typed into the filter still act as wildcards.
            Return Fill("SELECT BDC_NO AS ""BDC_NO"", BD_CODE AS ""BD_CODE"" FROM BED " &
                        " WHERE UPPER(BDC_NO) LIKE '%' || UPPER(@filter) || '%' " &
                        "   AND (@nscode = '' OR NSC_CODE = @nscode) AND (@bedcode = '' OR BD_CODE = @bedcode) " &
                        " ORDER BY BDC_NO",
                        New NpgsqlParameter("filter", If(sFilter, "")), New NpgsqlParameter("nscode", If(sNsCode, "")),
                        New NpgsqlParameter("bedcode", If(sBedCode, "")))
        End Function

        ' Locations whose name holds sFilter.
        Public Function GetLocationDet(ByVal sFilter As String) As DataTable
            ' Same matching as GetBedDet: it ignores case, and an empty filter lists every
            ' location.
            Return Fill("SELECT HLC_LOCATION AS ""HLC_LOCATION"", HLC_CODE AS ""HLC_CODE"" FROM HK_LOCATIONS " &
                        " WHERE UPPER(HLC_LOCATION) LIKE '%' || UPPER(@filter) || '%' ORDER BY HLC_LOCATION",
                        New NpgsqlParameter("filter", If(sFilter, "")))
        End Function

        ' Nursing stations whose name holds sFilter.
        Public Function GetNursingStationDet(ByVal sFilter As String) As DataTable
            ' Same matching as GetLocationDet, on station names.
            Return Fill("SELECT NSC_DESC AS ""NSC_DESC"", NSC_CODE AS ""NSC_CODE"" FROM NURSTATION " &
                        " WHERE UPPER(NSC_DESC) LIKE '%' || UPPER(@filter) || '%' ORDER BY NSC_DESC",
                        New NpgsqlParameter("filter", If(sFilter, "")))
        End Function

        ' The code of a request of the same hospital still pending for the same location or bed, else "".
        Public Function SearchPreviousRequest(ByVal dto As CleaningRequestDto) As String
            ' An empty code never matches, so a request with neither location nor bed finds
            ' nothing; when both are given, a pending match on either counts. With no ORDER BY,
            ' which of several pending codes LIMIT 1 returns is not fixed.
            Dim dt As DataTable = Fill("SELECT HKC_CODE FROM HK_CLEANING WHERE MH_CODE = @mhcode AND STATUS = 'P' " &
                                       "   AND ((@locode <> '' AND HLC_CODE = @locode) OR (@bedcode <> '' AND BD_CODE = @bedcode)) LIMIT 1",
                                       New NpgsqlParameter("mhcode", If(dto.MH_CODE, "")), New NpgsqlParameter("locode", If(dto.sCleanedLocation, "")),
                                       New NpgsqlParameter("bedcode", If(dto.sbedcode, "")))
            If dt.Rows.Count = 0 Then Return ""
            Return dt.Rows(0)(0).ToString
        End Function

        ' Stores the request as pending; True when the row is written.
        Public Function InsertNewRequest(ByVal dto As CleaningRequestDto) As Boolean
            ' NULLIF stores an empty location or bed code as NULL, which the LEFT JOINs and
            ' COALESCE of RetriveCleaningRequest rely on. Nothing here catches database errors: an
            ' unknown location code fails, and the tests expect SQLSTATE 23503 for it.
            Using con As NpgsqlConnection = OpenConnection(),
                  cmd As New NpgsqlCommand("INSERT INTO HK_CLEANING (MH_CODE, REQ_DATE, CLEANED_DATE, HLC_CODE, BD_CODE, USC_CODE, REQ_REMARKS, PRIORITY, STATUS) " &
                                           "VALUES (@mhcode, @reqdate, @cleaneddate, NULLIF(@locode, ''), NULLIF(@bedcode, ''), @uscode, @remarks, @priority, 'P')", con)
                cmd.Parameters.AddWithValue("mhcode", If(dto.MH_CODE, ""))
                cmd.Parameters.AddWithValue("reqdate", dto.dtReqDate)
                ' Written even though the request is still pending; a DTO that never set it sends
                ' DateTime.MinValue.
                cmd.Parameters.AddWithValue("cleaneddate", dto.dtCleanedDate)
                cmd.Parameters.AddWithValue("locode", If(dto.sCleanedLocation, ""))
                cmd.Parameters.AddWithValue("bedcode", If(dto.sbedcode, ""))
                cmd.Parameters.AddWithValue("uscode", If(dto.UserCode, ""))
                cmd.Parameters.AddWithValue("remarks", If(dto.sRemarks, ""))
                ' Sent as given; only F and L get a label in RetriveCleaningRequest.
                cmd.Parameters.AddWithValue("priority", If(dto.cPriority, ""))
                ' True only when exactly one row was inserted.
                Return cmd.ExecuteNonQuery() = 1
            End Using
        End Function

    End Class

End Namespace
