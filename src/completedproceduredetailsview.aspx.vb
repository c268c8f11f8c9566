' Shows a read-only view of one insurance procedure request chosen by the Slno query-string value:
' header details, claim and approval attachment links, a grid of procedure lines, and a
' query/reply log built as HTML. Page_Load checks the session on every request. On the first
' request only, it stores the decimal format, fills the header and grid through LoadPageContent,
' and builds the log through QueryLog. SetPager runs on every request so the grid renders with
' thead and tfoot sections. Both loaders fetch the web image root and build attachment URLs as
' root/folder/patient number/subfolder, taking the subfolder from the hidFolderName hidden field
' that each sets just before use. Database values pass through HtmlText before entering markup,
' and exceptions in either loader go to the log file rather than to the user.
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Configuration

Partial Public Class NS_DischargeRequest
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Runs on every request, including postbacks; the data loaders run only on the first request,
    ''' while grid formatting and pager sections depend on state set here.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Registers script that empties and hides the message div, so no earlier message stays
        ' visible after a round trip.
        ShowMessage("", True)
        Dim objGenFunc As New GenFunction
        Dim objICIns As New InsuranceBLL

        ' Runs before any data is read, so the session check always comes ahead of the database
        ' calls below.
        objGenFunc.CheckSession()

        If Not IsPostBack Then
            ' Must come before LoadPageContent, because binding the grid there raises
            ' RowDataBound, which formats amounts with this hidden field's value. As a hidden
            ' field, the value is posted back with later requests.
            hdndecimal.Value = objICIns.FormatDecimal()
            LoadPageContent()
            ' LoadPageContent may already have called QueryLog for some INC_CLOSE values; this
            ' call rebuilds divDetails again, and the last build is the one rendered.
            QueryLog()
        End If
        ' Applied outside the first-request branch so the header and pager rows also get their
        ' table sections when the grid is rebuilt on a postback.
        SetPager()
    End Sub
    ''' <summary>
    ''' Loads the log rows for the Slno request and walks them in order. A date header is inserted
    ''' when QDATE changes, ASK rows are rendered left-aligned, REP rows right-aligned with a badge
    ''' for who was asked, and EXTSUBMIT rows with a Submitted badge. A legend is appended and the
    ''' whole string replaces divDetails.InnerHtml.
    ''' </summary>
    Public Sub QueryLog(Optional ByVal [Type] As String = "")
        Dim objgen As New GenFunction()

        Dim objins As New InsuranceBLL()
        Try
            Dim dt As DataTable
            Dim path As String
            Dim dtweblink As DataTable
            ' The web image root is the first column of the first row. A null value throws here,
            ' and so does an empty table, because Rows(0) fails; either way the catch below logs
            ' the error and divDetails is left unchanged.
            dtweblink = objins.Getweblink()

            If IsDBNull(dtweblink.Rows(0).Item(0)) Then
                Throw New Exception("Field HOC_WEB_IMAGEPATH in hospital table is empty")
            End If

            Dim weblink As String
            weblink = dtweblink.Rows(0).Item(0).ToString

            ' Query attachments live in the ProcedureRequest subfolder. LoadPageContent writes
            ' other values to the same hidden field, so this assignment must precede building the
            ' path.
            hidFolderName.Value = "ProcedureRequest"


            Dim PatientFileFolder As String
            PatientFileFolder = Nothing
            ' A missing setting falls back to "PatientDocs/", an empty setting gives no folder,
            ' and any other value gets a trailing slash. For example, "Docs" gives
            ' root/Docs/123/ProcedureRequest for patient 123, and an empty setting gives
            ' root/123/ProcedureRequest.
            PatientFileFolder = ConfigurationManager.AppSettings("PatientFileFolder")
            If IsNothing(PatientFileFolder) Then
                PatientFileFolder = "PatientDocs/"
            Else
                If String.IsNullOrEmpty(PatientFileFolder) Then
                    PatientFileFolder = ""
                Else
                    PatientFileFolder = PatientFileFolder & "/"
                End If
            End If

            ' Pt_No comes from the query string. If it is absent, calling ToString on Nothing
            ' throws, and the catch block logs the error.
            path = weblink & "/" & PatientFileFolder & Request.QueryString("Pt_No").ToString & "/" & hidFolderName.Value.Trim()
            dt = objins.GetQueryData(Request.QueryString("Slno"), "R", "")
            Dim strtable As String

            ' A Nothing table or zero rows produces a one-cell "No Data Found." table; the legend
            ' is still appended below.
            If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then

                strtable = "<table id='tblIssItem' class='mdl_rigt_cntnt_table CommonTable' style='width:100%;height:auto;colour:black; border:none;padding:0px;'>"
                Dim ii As Integer
                Dim qdate

                ' qdate holds the date of the last group shown, with a null date treated as "".
                ' Each row's date is compared with it to decide whether a header is needed.
                qdate = IIf(IsDBNull(dt.Rows(0).Item("QDATE")), "", dt.Rows(0).Item("QDATE"))
                For ii = 0 To dt.Rows.Count - 1

                    ' The first row's date goes into a hidden cell with a hidden print image, so
                    ' the first group gets no visible header. For dates A, A, B, only one visible
                    ' header appears, before the third row.
                    If ii = 0 Then
                        strtable = strtable & "<tr><td     style=' display:none;'   > "
                        strtable = strtable & HtmlText(dt.Rows(ii).Item("QDATE"))
                        strtable = strtable & " <img src='../Img/print.png' alt='Print' title='Print Query Log' style='border: none;float:right;display:none;' id='btnPrint'></td></tr>"

                    Else

                        ' A header is emitted only when the date differs from the previous group.
                        ' Rows must therefore arrive grouped by date; a date that reappears after
                        ' another date gets a second header.
                        If qdate <> IIf(IsDBNull(dt.Rows(ii).Item("QDATE")), "", dt.Rows(ii).Item("QDATE")) Then

                            strtable = strtable & "<tr><td  class='HeadDt' colspan='1' align='center'><strong>"
                            strtable = strtable & HtmlText(dt.Rows(ii).Item("QDATE"))
                            strtable = strtable & "</strong></td></tr>"
                            qdate = IIf(IsDBNull(dt.Rows(ii).Item("QDATE")), "", dt.Rows(ii).Item("QDATE"))
                        End If
                    End If


                    ' Only ASK, REP and EXTSUBMIT produce table rows; any other TYPE value adds
                    ' nothing apart from a date header.
                    If dt.Rows(ii).Item("TYPE") = "ASK" Then
                        strtable = strtable & "<tr>"
                        strtable = strtable & "<td align='left' style='padding:3px;align=left;white-space:pre-line;width: 100px; max-width: 100px;word-break: break-word; overflow: hidden; text-overflow: ellipsis;' >"
                        strtable = strtable & "<div class='UserType' title='Insurance' style='background:yellow;color:black; !important'>I</div>"

                        ' Any IQC_QUERYTYPE other than "I" gets the external-query icon.
                        If dt.Rows(ii).Item("IQC_QUERYTYPE") <> "I" Then
                            strtable = strtable & "<img class='UserType' title='External Query' style='width: 15px;' src='../img/Priority03.png' tooltip='External Query'>"
                        End If
                        strtable = strtable & "<div><i><strong>" & "&nbsp;&nbsp;" & HtmlText(dt.Rows(ii).Item("USC_NAME")) & "&nbsp;Asked >" & "</strong></i>&nbsp;&nbsp;"
                        ' The pattern uses a 12-hour clock with AM/PM, so 14:05:00 shows as
                        ' 02:05:00 PM. This branch puts two spaces between date and time; the
                        ' other branches put one.
                        strtable = strtable & "<i><strong>" & IIf(IsDBNull(dt.Rows(ii).Item("QDATETIME")), "", Format(dt.Rows(ii).Item("QDATETIME"), "dd/MM/yyyy  hh:mm:ss tt")) & "</strong></i></div>"
                        strtable = strtable & "<div class='Query' title='" & HtmlText(dt.Rows(ii).Item("USC_NAME")) & "&nbsp;Asked :&nbsp;" & HtmlText(dt.Rows(ii).Item("QUERY")) & "' >"
                        strtable = strtable & HtmlText(dt.Rows(ii).Item("QUERY"))
                        ' Only rows with a FILEPATH get an attachment link. The full URL, root
                        ' path plus file path, is HTML-encoded before it goes into href.
                        If Not IsDBNull(dt.Rows(ii).Item("FILEPATH")) Then
                            strtable = strtable & "<a target='_blank' href='" & HtmlText(path & "/" & CStr(dt.Rows(ii).Item("FILEPATH"))) & "'><img title='FileAttached' src='../img/Attach.png' style='width:16px;' >"
                        End If
                        strtable = strtable & "</div>"
                        strtable = strtable & "</td>"
                        strtable = strtable & "</tr>"
                    ElseIf dt.Rows(ii).Item("TYPE") = "REP" Then
                        strtable = strtable & "<tr>"
                        strtable = strtable & "<td align='right' style='padding:3px;align=left;white-space:pre-line;width: 100px; max-width: 100px;word-break: break-word; overflow: hidden; text-overflow: ellipsis;' >"
                        strtable = strtable & "<div><i><strong>" & " < " & HtmlText(dt.Rows(ii).Item("USC_NAME")) & "&nbsp;Replied " & "</strong></i>"

                        ' IQC_QUERYASKTO "D" gets the red Doctor badge and "N" the green Nurse
                        ' badge; every other value, including empty, falls to the yellow Insurance
                        ' badge.
                        If dt.Rows(ii).Item("IQC_QUERYASKTO") = "D" Then
                            strtable = strtable & "<div class='RUserType' title='Doctor' style='background:red  !important'>D</div>"
                        ElseIf dt.Rows(ii).Item("IQC_QUERYASKTO") = "N" Then
                            strtable = strtable & "<div class='RUserType' title='Nurse' style='background:green !important'>N</div>"
                        Else
                            strtable = strtable & "<div class='RUserType' title='Insurance' style='background:yellow;color:black; !important'>I</div>"
                        End If

                        If dt.Rows(ii).Item("IQC_QUERYTYPE") <> "I" Then
                            strtable = strtable & "<img class='RUserType' title='External Query' style='width: 15px;' src='../img/Priority03.png' tooltip='External Query'>"
                        End If

                        strtable = strtable & "<i><strong>" & IIf(IsDBNull(dt.Rows(ii).Item("QDATETIME")), "", Format(dt.Rows(ii).Item("QDATETIME"), "dd/MM/yyyy hh:mm:ss tt")) & "</strong></i></div>"
                        strtable = strtable & "<div class='RQuery' title='" & HtmlText(dt.Rows(ii).Item("USC_NAME")) & "&nbsp;Replied :&nbsp;" & HtmlText(dt.Rows(ii).Item("QUERY")) & "' >"
                        strtable = strtable & HtmlText(dt.Rows(ii).Item("QUERY"))
                        If Not IsDBNull(dt.Rows(ii).Item("FILEPATH")) Then
                            strtable = strtable & "<a target='_blank' href='" & HtmlText(path & "/" & CStr(dt.Rows(ii).Item("FILEPATH"))) & "'><img title='FileAttached' src='../img/Attach.png' style='width:16px;' >"
                        End If
                        strtable = strtable & "</div>"
                        strtable = strtable & "</td>"
                        strtable = strtable & "</tr>"
                        'this is code where unity identifies external log entry
                    ElseIf dt.Rows(ii).Item("TYPE") = "EXTSUBMIT" Then
                        strtable = strtable & "<tr>"
                        strtable = strtable & "<td align='left' style='padding:3px;align=left;white-space:pre-line;width: 100px; max-width: 100px;word-break: break-word; overflow: hidden; text-overflow: ellipsis;' >"
                        If dt.Rows(ii).Item("IQC_QUERYTYPE") = "E" Then
                            strtable = strtable & "<span class='UserType' tooltip='External Query Submitted' style='background:#4D73FC !important'>Submitted</span>"
                        End If
                        strtable = strtable & "<div><i><strong>" & IIf(IsDBNull(dt.Rows(ii).Item("QDATETIME")), "", Format(dt.Rows(ii).Item("QDATETIME"), "dd/MM/yyyy hh:mm:ss tt")) & "</strong></i></div>"
                        strtable = strtable & "<div class='Query' title='" & HtmlText(dt.Rows(ii).Item("USC_NAME")) & "&nbsp;Asked :&nbsp;" & HtmlText(dt.Rows(ii).Item("QUERY")) & "' >"
                        strtable = strtable & HtmlText(dt.Rows(ii).Item("QUERY"))
                        If Not IsDBNull(dt.Rows(ii).Item("FILEPATH")) Then
                            strtable = strtable & "<a target='_blank' href='" & HtmlText(path & "/" & CStr(dt.Rows(ii).Item("FILEPATH"))) & "'><img title='FileAttached' src='../img/Attach.png' style='width:16px;' >"
                        End If
                        strtable = strtable & "</div>"
                        strtable = strtable & "</td>"
                        strtable = strtable & "</tr>"

                    End If
                Next
                'SI-133 Query entry log should have Back to top button.
                If dt.Rows.Count > 6 Then

                    strtable = strtable & "<p><a href='#' class='simple-back-to-top'>Back to Top</a></p>"
                End If


                strtable = strtable & " </table>"
            Else
                strtable = "<table id='tblIssItem' class='mdl_rigt_cntnt_table CommonTable'  >" & "<tr><td>No Data Found.</td></tr></table>"
            End If

            ' The legend is fixed near the bottom of the viewport and explains the badge colours
            ' used in the rows above. It is added in both the data and no-data cases.
            strtable = strtable & "<div style='position:fixed;bottom:120px;font-size: 11px; '> <table class='mdl_rigt_cntnt_table' style='width:100%;height:auto;colour:black; border:none;padding:0px;'>" &
                                 "<tr><td  align='left'>" &
                                    "<img class='UserType' title='External Query' style='width: 15px;' src='../img/Priority03.png' tooltip='External Query'><span class='UserTypeText' >Ext. Query</span>" &
                                    "<span class='UserType' title='Insurance' style='background:yellow;color:black; !important'>I</span><span class='UserTypeText' >Insurance</span>" &
                                    "<span class='UserType' title='Doctor' style='background:red !important'>D</span><span class='UserTypeText' >Doctor</span>" &
                                   "<span class='UserType' title='Nurse' style='background:green !important'>N</span><span class='UserTypeText' >Nurse</span>" &
                                   "<span class='UserType' title='Ext. Query Submitted' style='background:#4D73FC !important'>Submitted</span><span class='UserTypeText' >Ext. Query Submitted</span>" &
                                   "</td></tr></table>" &
                                 " </div>"
            ' A single assignment replaces the whole div, so nothing from an earlier build
            ' remains.
            divDetails.InnerHtml = strtable

        Catch ex As Exception
            ' Logs the method name, message and raw URL. The page renders without the log and
            ' shows no error.
            objgen.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub


    ''' <summary>
    ''' Reads the request's detail row and fills the header labels, the claim and approval links,
    ''' and the procedure grid. Every access uses Rows(0), so an empty result throws, gets logged,
    ''' and leaves every later field unfilled.
    ''' </summary>
    Private Sub LoadPageContent()
        Try
            Dim objIns As New InsuranceBLL
            Dim dt As New DataTable
            Dim dtPtDetl As New DataTable
            dt = objIns.GetInsuranceDetailsByProcedureId(Request.QueryString("Slno").ToString, "", "")
            ' The patient number is copied to hdnPtNo because the attachment URLs below are built
            ' from that field, so this must run before them.
            divLbl_pId.InnerText = dt.Rows(0).Item("PT_NO")
            hdnPtNo.Value = divLbl_pId.InnerText
            divLbl_PatientName.InnerText = dt.Rows(0).Item("PatientName")
            ' Optional columns are assigned only when not null, leaving the label's markup text
            ' otherwise. PT_NO, PatientName, DOC_NAME, POC_TYPE and INS_PRIORITY are read without
            ' a null check.
            If Not IsDBNull(dt.Rows(0).Item("INC_DESC")) Then
                divLbl_InsComp.InnerText = dt.Rows(0).Item("INC_DESC")
            End If
            If Not IsDBNull(dt.Rows(0).Item("TPA_NAME")) Then
                divLbl_TpaName.InnerText = dt.Rows(0).Item("TPA_NAME")
            End If
            If Not IsDBNull(dt.Rows(0).Item("POC_NAME")) Then
                divLbl_PolicyName.InnerText = dt.Rows(0).Item("POC_NAME")
            End If
            ' Only "I" and "G" map to text; any other policy type leaves the label as it was.
            If dt.Rows(0).Item("POC_TYPE") = "I" Then
                divLbl_PolicyType.InnerText = "Individual"
            ElseIf dt.Rows(0).Item("POC_TYPE") = "G" Then
                divLbl_PolicyType.InnerText = "Group"
            End If
            If Not IsDBNull(dt.Rows(0).Item("INS_POLICYNO")) Then
                divLbl_PolicyNo.InnerText = dt.Rows(0).Item("INS_POLICYNO")
            End If
            If Not IsDBNull(dt.Rows(0).Item("OUC_DESC")) Then
                divLbl_ReqFrom.InnerText = dt.Rows(0).Item("OUC_DESC")
            End If
            If Not IsDBNull(dt.Rows(0).Item("INS_DATE")) Then
                divLbl_reqDate.InnerText = dt.Rows(0).Item("INS_DATE")
            End If
            divLbl_DocName.InnerText = dt.Rows(0).Item("DOC_NAME")
            ' Maps "L" to Low and "H" to High. The ipop value is then appended, so "H" with ipop X
            ' reads "High  /  X". Another priority code keeps the label's existing text before the
            ' separator.
            If dt.Rows(0).Item("INS_PRIORITY") = "L" Then
                divLbl_priority.InnerText = "Low"
            ElseIf dt.Rows(0).Item("INS_PRIORITY") = "H" Then
                divLbl_priority.InnerText = "High"
            End If
            '/Added on 4/03/2021 for IPOP - Adding priority / IP Out patient in Pre Auth form details tab
            divLbl_priority.InnerText = divLbl_priority.InnerText & "  /  " & dt.Rows(0).Item("ipop")
            '/Added on 4/03/2021 for IPOP - Adding priority / IP Out patient in Pre Auth form details tab
            If Not IsDBNull(dt.Rows(0).Item("SCC_DESC")) Then
                divLbl_Scheme.InnerText = dt.Rows(0).Item("SCC_DESC")
            End If

            'Getting the claim form from the Patientdocs directory
            Dim dtweblink As DataTable
            ' Uses the same web-root lookup and null rule as QueryLog; an empty table or null
            ' value throws into the catch below.
            dtweblink = objIns.Getweblink()

            If IsDBNull(dtweblink.Rows(0).Item(0)) Then
                Throw New Exception("Field HOC_WEB_IMAGEPATH in hospital table is empty")
            End If

            Dim weblink As String
            weblink = dtweblink.Rows(0).Item(0).ToString

            ' The claim form sits in the ClaimForm subfolder. The hidden field is set first
            ' because patienturl reads it.
            If Not IsDBNull(dt.Rows(0).Item("sfilepath")) Then

                hidFolderName.Value = "ClaimForm"
                Dim patienturl As String
                Dim PatientFileFolder As String
                PatientFileFolder = Nothing
                PatientFileFolder = ConfigurationManager.AppSettings("PatientFileFolder")
                If IsNothing(PatientFileFolder) Then
                    PatientFileFolder = "PatientDocs/"
                Else
                    If String.IsNullOrEmpty(PatientFileFolder) Then
                        PatientFileFolder = ""
                    Else
                        PatientFileFolder = PatientFileFolder & "/"
                    End If
                End If
                patienturl = weblink & "/" & PatientFileFolder & hdnPtNo.Value & "/" & hidFolderName.Value.Trim()

                ' The href is patienturl plus sfilepath as stored, so sfilepath may hold its own
                ' subpath.
                lnk_filename.HRef = patienturl & "/" & dt.Rows(0).Item("sfilepath")

                Dim WorstCaseSenarioFileName As String
                ' Takes the text after the last slash as the display name. For "a/b/form.pdf",
                ' LastIndexOf gives 3, so the substring starts at 4 with length 12 - 4 = 8, giving
                ' "form.pdf". With no slash, LastIndexOf is -1 and the whole value is used.
                WorstCaseSenarioFileName = dt.Rows(0).Item("sfilepath").ToString.Substring(dt.Rows(0).Item("sfilepath").ToString.LastIndexOf("/") + 1, dt.Rows(0).Item("sfilepath").ToString.Length - (dt.Rows(0).Item("sfilepath").ToString.LastIndexOf("/") + 1))
                lnk_filename.Title = "Attachement : " + WorstCaseSenarioFileName
                ' The attach element and the link are shown and hidden together.
                attach.Visible = True
                lnk_filename.Visible = True
            Else
                lnk_filename.Visible = False
                attach.Visible = False

            End If

            'Getting the approval form from the Patientdocs directory

            If Not IsDBNull(dt.Rows(0).Item("apprfilepath")) Then

                ' The approval file shares the ProcedureRequest subfolder with the query log. This
                ' overwrites the ClaimForm value, so the hidden field ends as ProcedureRequest
                ' whenever an approval file exists.
                hidFolderName.Value = "ProcedureRequest"
                Dim patienturl As String
                Dim PatientFileFolder As String
                PatientFileFolder = Nothing
                PatientFileFolder = ConfigurationManager.AppSettings("PatientFileFolder")
                If IsNothing(PatientFileFolder) Then
                    PatientFileFolder = "PatientDocs/"
                Else
                    If String.IsNullOrEmpty(PatientFileFolder) Then
                        PatientFileFolder = ""
                    Else
                        PatientFileFolder = PatientFileFolder & "/"
                    End If
                End If
                patienturl = weblink & "/" & PatientFileFolder & hdnPtNo.Value & "/" & hidFolderName.Value.Trim()

                lnk_apprfile.HRef = patienturl & "/" & dt.Rows(0).Item("apprfilepath")

                Dim WorstCaseSenarioFileName As String
                WorstCaseSenarioFileName = dt.Rows(0).Item("apprfilepath").ToString.Substring(dt.Rows(0).Item("apprfilepath").ToString.LastIndexOf("/") + 1, dt.Rows(0).Item("apprfilepath").ToString.Length - (dt.Rows(0).Item("apprfilepath").ToString.LastIndexOf("/") + 1))
                lnk_apprfile.Title = "Attachement : " + WorstCaseSenarioFileName

                lnk_apprfile.Visible = True
            Else
                lnk_apprfile.Visible = False

            End If

            ' INC_CLOSE "I" or "Q" calls QueryLog with "ASK", and "D" or "E" calls it with "REP".
            ' Null and other values skip it here; Page_Load still calls QueryLog afterwards.
            If Not IsDBNull(dt.Rows(0).Item("INC_CLOSE")) Then
                If dt.Rows(0).Item("INC_CLOSE").ToString = "I" Or dt.Rows(0).Item("INC_CLOSE").ToString = "Q" Then
                    QueryLog("ASK")
                ElseIf dt.Rows(0).Item("INC_CLOSE").ToString = "D" Or dt.Rows(0).Item("INC_CLOSE").ToString = "E" Then
                    QueryLog("REP")
                End If
            End If

            ' Binding raises RowDataBound for each row, which formats the amount columns using
            ' hdndecimal set earlier in Page_Load.
            dtPtDetl = objIns.GetProcedureDetails(Request.QueryString("Slno").ToString, "View", "N")
            grdProcDetls.DataSource = dtPtDetl
            grdProcDetls.DataBind()

        Catch ex As Exception
            ' Logs the same details as QueryLog's handler. Labels already filled before the
            ' failure keep their values.
            Dim objGen As New GenFunction
            objGen.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns "" for DBNull and Nothing. Any other value is converted with CStr, which follows the
    ''' current culture for numbers and dates, and is then HTML-encoded.
    ''' </summary>
    Private Function HtmlText(ByVal value As Object) As String
        If IsDBNull(value) OrElse IsNothing(value) Then
            Return ""
        End If
        Return HttpUtility.HtmlEncode(CStr(value))
    End Function

    ''' <summary>
    ''' With addScriptTag the script is wrapped in a document-ready handler. The registration key
    ''' combines the current second with a random fraction, so two scripts registered within the
    ''' same second still get different keys in nearly every case.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub
    ''' <summary>
    ''' An empty message clears and hides the div. Otherwise the text is placed in the div and
    ''' shown; with bAutoHide it fades out after a 6000 ms delay.
    ''' </summary>
    Private Sub ShowMessage(ByVal sMessage As String, Optional ByVal bAutoHide As Boolean = True)
        Dim sScript As String

        If sMessage = "" Then
            sScript = "$('#divMessage').html('').hide();"
        Else
            ' The message text is inserted directly into a single-quoted script literal without
            ' encoding.
            sScript = "$('#divMessage').html('" & sMessage & "');" & _
                        "$('#divMessage').show();"
            If bAutoHide Then
                sScript = sScript & "$('#divMessage').delay(6000).fadeOut('slow');"
            End If
        End If

        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(500)), sScript, True)
    End Sub


    Protected Sub grdProcDetls_RowCommand(sender As Object, e As System.Web.UI.WebControls.GridViewCommandEventArgs) Handles grdProcDetls.RowCommand

    End Sub

    ''' <summary>
    ''' Formats cells 6, 7 and 8 of each data row with the pattern in hdndecimal. Val reads the
    ''' leading number of the cell text, so "12.5" becomes 12.5, and text with no leading digits
    ''' becomes 0. If the pattern were "0.00", 12.5 would render as "12.50".
    ''' </summary>
    Protected Sub grdProcDetls_RowDataBound(sender As Object, e As GridViewRowEventArgs) Handles grdProcDetls.RowDataBound

        If (e.Row.RowType = DataControlRowType.DataRow) Then
            e.Row.Cells(6).Text = Format(Val(e.Row.Cells(6).Text), hdndecimal.Value)
            e.Row.Cells(7).Text = Format(Val(e.Row.Cells(7).Text), hdndecimal.Value)
            e.Row.Cells(8).Text = Format(Val(e.Row.Cells(8).Text), hdndecimal.Value)
        End If
    End Sub

    ''' <summary>
    ''' UseAccessibleHeader renders header cells as th. The assignments below place the header and
    ''' top pager in thead and the bottom pager in tfoot.
    ''' </summary>
    Private Sub SetPager()
        '*****************************************************************
        'This code fixes up the appearance of the grid and fixes the 
        'targetting of pages from clicking on the grid page links 
        grdProcDetls.UseAccessibleHeader = True
        ' Each row is checked first because the header and pager rows are Nothing when the grid
        ' has no rows or paging is off.
        If Not IsNothing(grdProcDetls.HeaderRow) Then
            grdProcDetls.HeaderRow.TableSection = TableRowSection.TableHeader
        End If
        If Not IsNothing(grdProcDetls.TopPagerRow) Then
            grdProcDetls.TopPagerRow.TableSection = TableRowSection.TableHeader
        End If

        If Not IsNothing(grdProcDetls.BottomPagerRow) Then
            grdProcDetls.BottomPagerRow.TableSection = TableRowSection.TableFooter
        End If
        '******************************************************************
    End Sub

End Class
