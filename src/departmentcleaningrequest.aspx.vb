Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Text
Imports System.Text.RegularExpressions

Partial Class HK_DepartmentCleaningRequest
    Inherits System.Web.UI.Page
    Dim _genFun As New GenFunction
    ''' <summary>
    ''' Helper used by the instance handlers for date parsing, logging, the session check and
    ''' registering scripts; the Shared web methods create their own GenFunction.
    ''' </summary>
    Dim reqDate As DateTime = DateTime.Now

    ''' <summary>
    ''' Registers Script to run in the browser when the response loads. The key combines the time to
    ''' the second with a random number, so several calls in one request still register separately;
    ''' a repeated key for the same type would be registered only once. With addScriptTag the code
    ''' is wrapped in a jQuery ready handler so it runs after the DOM exists; the final True makes
    ''' the ScriptManager add the script tags.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub
    ''' <summary>
    ''' Builds a SQL condition fragment in which each part starts with AND, and passes it to
    ''' RetriveCleaningRequest; an empty fragment means no filter. Then binds the grid and colours
    ''' the status and priority cells.
    ''' </summary>
    Private Sub Search()
        Dim dtBlock As New DataTable
        Dim hkBLL As New HouseKeepingBLL()
        Dim sSearchQ As String = ""
        Dim dtReqDateFrom, dtReqDateTo As DateTime
        Try

            ' The date range applies only when both boxes are filled; if either is blank, no date
            ' condition is added at all.
            If txtRequestedDate.Value.Trim.Length > 0 AndAlso txtToDate.Value.Trim.Length > 0 Then
                If Not _genFun.ConvertToDate(txtRequestedDate.Value, dtReqDateFrom, "dd/MM/yyyy") Then
                    Throw New Exception("Invalid from date format")
                End If
                If Not _genFun.ConvertToDate(txtToDate.Value, dtReqDateTo, "dd/MM/yyyy") Then
                    Throw New Exception("Invalid To date format")
                End If
                ' Equal dates pass and select one day. On a reversed range the method leaves
                ' before rebinding, so the grid keeps what it showed before.
                If dtReqDateFrom > dtReqDateTo Then
                    _genFun.RunScript(Me, "ShowError('Warning','To Date Should Be Grater Than From Date')", True)
                    Exit Sub
                End If

                ' TRUNC drops the time part of REQ_DATE, so the whole To day is included and equal
                ' dates match every request on that day. Formatting with the invariant culture
                ' keeps the text matching the dd/MM/yyyy mask of TO_DATE.
                sSearchQ = sSearchQ & " AND TRUNC(HK_CLEANING.REQ_DATE) BETWEEN TO_DATE('" & dtReqDateFrom.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "','dd/MM/yyyy') And TO_DATE ('" & dtReqDateTo.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "','dd/MM/yyyy') "

            End If
            If (txtLocationToClean.Value.Trim.Length > 0) Then
                ' The typed text is tested against the nursing station description, the location
                ' name and the bed number. The ORs sit inside parentheses so they form one
                ' condition next to the date range. The text is trimmed and uppercased, and quotes
                ' are doubled to stay inside the literal: a'b becomes A''B.
                sSearchQ = sSearchQ & "   And ( NURSTATION.NSC_DESC LIKE '%" & txtLocationToClean.Value.Trim.ToUpper.Replace("'", "''") & "%'" &
                           "         or HK_LOCATIONS.HLC_LOCATION LIKE '%" & txtLocationToClean.Value.Trim.ToUpper.Replace("'", "''") & "%' " &
                            " or BED.BDC_NO like  '%" & txtLocationToClean.Value.Trim.ToUpper.Replace("'", "''") & "%'   )"
            End If
            dtBlock = hkBLL.RetriveCleaningRequest(sSearchQ)
            ' An empty result unbinds the grid but still shows the result panel, so the empty grid
            ' appears together with the warning.
            If dtBlock.Rows.Count = 0 Then
                GrdDepCleaning.DataSource = Nothing
                GrdDepCleaning.DataBind()
                RunScript("$('#SearchResultDiv').show();", True)
                RunScript("$('#divRemarks').hide();", True)
                RunScript("ShowError('Warning','No Data Found ');")
                Exit Sub
            End If
            ' hidHeight comes from the client as a row count. Val gives 0 for non-numeric text, so
            ' only values above 1 replace the page size set in markup.
            If Val(hidHeight.Value) > 1 Then
                GrdDepCleaning.PageSize = Val(hidHeight.Value)
            End If
            GrdDepCleaning.DataSource = dtBlock
            GrdDepCleaning.DataBind()
            With GrdDepCleaning
                Dim lblstatcleaning As Label
                ' Only the rows of the current page exist here. A row without lblClStatu in cell 6
                ' would raise an exception, which is logged and shown by the Catch below.
                For i = 0 To .Rows.Count - 1
                    lblstatcleaning = .Rows(i).Cells(6).FindControl("lblClStatu")
                    If lblstatcleaning.Text = "Pending" Then
                        .Rows(i).Cells(6).Style.Add("color", "rgb(167, 5, 5)")
                    End If
                Next
            End With
            With GrdDepCleaning
                Dim lblPri As Label
                For i = 0 To .Rows.Count - 1
                    lblPri = .Rows(i).Cells(5).FindControl("lblPriority")
                    ' Only the exact text High is shown red; every other value, including an empty
                    ' one, is shown green.
                    If lblPri.Text = "High" Then
                        .Rows(i).Cells(5).Style.Add("color", "rgb(167, 5, 5)")
                    Else
                        .Rows(i).Cells(5).Style.Add("color", "green")
                    End If
                Next
            End With
            ' Runs only after a successful search; the early exits above skip it.
            RunScript("Todatepicker();", True)
            RunScript("$('#divRemarks').hide();", True)


        Catch ex As Exception
            ' The log entry carries the method name and the raw URL. The message shown to the user
            ' goes through JavaScriptStringEncode so that quotes in it cannot end the ShowError
            ' string.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message &
                                 " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','" & HttpUtility.JavaScriptStringEncode(ex.Message) & "');")
        Finally
            ' Finally also runs on the Exit Sub paths inside the Try.
            dtBlock.Dispose()
            hkBLL = Nothing
        End Try

    End Sub



    ''' <summary>
    ''' Shows either the bed panel or the location panel, depending on chkBed.
    ''' </summary>
    Private Sub FocusChange()

        If chkBed.Checked Then

            _genFun.RunScript(Me, "$('#divBed').show();", True)
            _genFun.RunScript(Me, "$('#divLocation').hide();", True)

        Else

            _genFun.RunScript(Me, "$('#divBed').hide();", True)
            _genFun.RunScript(Me, "$('#divLocation').show();", True)

        End If
    End Sub
    ''' <summary>
    ''' Page method called from client script. paramData("Type") picks the lookup, and the result is
    ''' an HTML list fragment of clickable items. A Type with no matching case gives an empty
    ''' string. Any exception, including a missing key in paramData, gives the string 0.
    ''' </summary>
    <System.Web.Services.WebMethod()> Public Shared Function LoadAjax(paramData As Dictionary(Of String, String)) As String
        Dim str As String
        Dim dtBlock As DataTable
        Dim hkBLL As New HouseKeepingBLL()

        dtBlock = New DataTable
        Dim sMessage As New StringBuilder
        Try

            Select Case paramData("Type")
                Case "BedCode"
                    ' Bed rows are filtered by the typed text and by the nursing station code.
                    dtBlock = hkBLL.GetBedDet(paramData("sFilter"), paramData("sNsCode"), "")
                    If dtBlock.Rows.Count > 0 Then
                        sMessage.AppendLine("<Ul>")
                    End If
                    For Each dr As DataRow In dtBlock.Rows
                        ' Doubled quotes in BDC_NO are turned back into single ones before going
                        ' into the link argument, while the highlighted label uses the raw value.
                        sMessage.AppendLine("<li><a href=""javascript:InsertBedDetails('" & ScriptText(dr("BDC_NO").ToString.Replace("''", "'")) & "','" & ScriptText(dr("BD_CODE").ToString) & "');"">" & Highlight(dr("BDC_NO").ToString, paramData("sFilter")) & "</a></li>")
                    Next
                    If dtBlock.Rows.Count > 0 Then
                        sMessage.AppendLine("</Ul>")
                    Else
                        sMessage.AppendLine("<Ul>")
                        sMessage.AppendLine("<li><a><span style='color:red'>No Data Found</span></a><li>")
                        sMessage.AppendLine("</Ul>")


                    End If

                Case "LocationCode"
                    ' Locations and nursing stations share LookupList and differ only in their
                    ' columns and in the client function each item calls.
                    sMessage.Append(LookupList(hkBLL.GetLocationDet(paramData("sFilter")), "HLC_LOCATION", "HLC_CODE", "InsertLocationDetails", paramData("sFilter")))
                Case "NursingStationCode"
                    sMessage.Append(LookupList(hkBLL.GetNursingStationDet(paramData("sFilter")), "NSC_DESC", "NSC_CODE", "InsertNursingStationDetails", paramData("sFilter")))

            End Select
            str = sMessage.ToString
        Catch ex As Exception

            Dim _genFun = New GenFunction
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & _
                                 " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            str = 0
        End Try
        Return str
    End Function

    ' LoadAjax's list of the rows' sText, the typed sFilter in red, each item calling sInsertFunction with its sText and sCode.
    Private Shared Function LookupList(dtBlock As DataTable, sText As String, sCode As String, sInsertFunction As String, sFilter As String) As String
        Dim sMessage As New StringBuilder
        ' Unlike the bed branch, the Ul wrapper is emitted even when there are no rows.
        sMessage.AppendLine("<Ul>")
        For Each dr As DataRow In dtBlock.Rows
            sMessage.AppendLine("<li><a href=""javascript:" & sInsertFunction & "('" & ScriptText(dr(sText).ToString) & "','" & ScriptText(dr(sCode).ToString) & "');"">" & Highlight(dr(sText).ToString, sFilter) & "</a></li>")
        Next
        If dtBlock.Rows.Count = 0 Then
            sMessage.AppendLine("<li><a><span style='color:red'>No Data Found</span></a></li>")
        End If
        sMessage.AppendLine("</Ul>")
        Return sMessage.ToString
    End Function

    ' s as the text of a JavaScript string in a javascript: link's double-quoted href.
    Private Shared Function ScriptText(s As String) As String
        ' The layers are applied in the reverse of the order the browser undoes them: HTML
        ' attribute decoding, then URL decoding of the javascript: URL, then JavaScript parsing.
        ' Replacing % with %25 keeps text such as 50%20 from being decoded into a space before the
        ' script runs.
        Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(s).Replace("%", "%25"))
    End Function

    ' sText as HTML, each place that holds sFilter (in any case) showing sFilter in red.
    Private Shared Function Highlight(sText As String, sFilter As String) As String
        ' Regex.Escape makes the filter match literally. The matched pieces are replaced by the
        ' filter as typed, so with the text WARD and the filter ar, the result shows W, then ar in
        ' red, then D.
        Return String.Join("<span style='color:red'>" & HttpUtility.HtmlEncode(sFilter) & "</span>", Regex.Split(sText, Regex.Escape(sFilter), RegexOptions.IgnoreCase).Select(Function(sPart) HttpUtility.HtmlEncode(sPart)))
    End Function

    ''' <summary>
    ''' Runs on first load only. It checks the session, fills the request date and the hidden date
    ''' and time fields, sets the search range from one month back to today, copies the session
    ''' codes into hidden fields and runs the first search.
    ''' </summary>
    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            _genFun.CheckSession()

            txtReqDate.Value = reqDate.ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)
            hidFullDate.Value = reqDate.ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)
            hidCtime.Value = DateTime.Now.ToString("hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)
            hidCdate.Value = DateTime.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            ' AddMonths clamps to the shorter month, so a 31st becomes the last day of the
            ' previous month when that month has fewer days.
            Dim previousmonth As Date = DateTime.Now.AddMonths(-1)

            txtRequestedDate.Value = previousmonth.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            txtToDate.Value = DateTime.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            hidhocode.Value = Session("HoCode").ToString.Trim()
            hiduscode.Value = Session("UserCode").ToString()
            Search()

        End If

    End Sub

    Protected Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Search()

    End Sub




    Protected Sub GrdDepCleaning_PageIndexChanging(sender As Object, e As GridViewPageEventArgs) Handles GrdDepCleaning.PageIndexChanging
        ' The page index must be set before Search rebinds, because Search queries the data again
        ' for every page change.
        GrdDepCleaning.PageIndex = e.NewPageIndex
        Search()
    End Sub

    Protected Sub GrdDepCleaning_RowDataBound(sender As Object, e As GridViewRowEventArgs) Handles GrdDepCleaning.RowDataBound

    End Sub
    ''' <summary>
    ''' Saves a new cleaning request for the client and needs session access for HoCode and
    ''' UserCode. The result holds STATUS 1 when saved and STATUS 0 when the date is blank, the
    ''' insert fails or an error occurs. It holds only PENDING 1 when a previous request is found,
    ''' and then no insert is made.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> Public Shared Function GetSaved(paramData As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Dim dObj As New Dictionary(Of String, String)
        Dim cleanreqDTO As New CleaningRequestDto
        Dim hkBLL As New HouseKeepingBLL
        Dim _genFun As New GenFunction()
        Dim hoCode As String = ""
        Dim succes As Boolean
        Dim uscode As String = ""
        Dim loCode As String = ""
        Dim remarks As String = ""
        Dim bdCode As String = ""
        Dim pRior As String = ""
        Dim reqDate As DateTime


        Try
            ' A blank date returns STATUS 0 before the session is read.
            If Not String.IsNullOrEmpty(paramData("rDate").Trim) Then

                If Not _genFun.ConvertToDate(paramData("rDate").Trim, reqDate, "dd/MM/yyyy hh:mm tt") Then
                    Throw New Exception("Invalid request date format")
                End If
            Else
                dObj.Add("STATUS", "0")
                Return dObj
            End If
            hoCode = HttpContext.Current.Session("HoCode").ToString.Trim()
            uscode = HttpContext.Current.Session("UserCode").ToString()
            loCode = paramData("loCode")
            bdCode = paramData("bdCode")
            remarks = paramData("rMark")
            pRior = paramData("pRior")

            With cleanreqDTO
                .dtReqDate = reqDate
                ' The request date and the cleaned date start out equal.
                .dtCleanedDate = reqDate
                .MH_CODE = hoCode
                .UserCode = uscode
                ' VB string comparison treats Nothing as equal to "", so a missing value is also
                ' stored as an empty string.
                If loCode = "" Then
                    .sCleanedLocation = ""
                Else
                    .sCleanedLocation = loCode.Trim
                End If

                If bdCode = "" Then
                    .sbedcode = ""
                Else
                    .sbedcode = bdCode.Trim
                End If


                ' Single quotes are removed and the text is uppercased: don't mop becomes DONT
                ' MOP.
                .sRemarks = remarks.Trim.Replace("'", "").ToUpper
                ' Only 1 maps to L; any other value, including an empty one, maps to F.
                If pRior = "1" Then
                    .cPriority = "L"
                Else
                    .cPriority = "F"
                End If

            End With

            succes = False

            Dim searchprevious = hkBLL.SearchPreviousRequest(cleanreqDTO)
            ' Any non-blank text from SearchPreviousRequest blocks the insert.
            If searchprevious.Trim.Length > 0 Then
                dObj.Add("PENDING", "1")
            Else
                succes = hkBLL.InsertNewRequest(cleanreqDTO)
                If succes = True Then
                    dObj.Add("STATUS", "1")
                Else
                    dObj.Add("STATUS", "0")
                End If
            End If

            Return dObj
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message &
                           " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            ' Exceptions give the same STATUS 0 as a failed insert, so the client cannot tell the
            ' two apart.
            dObj.Add("STATUS", "0")
            Return dObj

        End Try
    End Function
End Class
