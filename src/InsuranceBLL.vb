Namespace Cylaza.Sysatro.CAS.Domain

    ''' <summary>
    ''' Reads the insurance module's data from PostgreSQL (schema in database/schema.sql).
    ''' </summary>
    Public Class InsuranceBLL

        ''' <summary>
        ''' The one header row of procedure request sSlno.
        ''' </summary>
        Public Function GetInsuranceDetailsByProcedureId(ByVal sSlno As String, ByVal sFilter1 As String, ByVal sFilter2 As String) As DataTable
            Return GetData("SELECT pt_no, patient_name AS PatientName, doc_name, ins_priority, ipop, inc_desc, tpa_name, poc_name, poc_type," &
                           " ins_policyno, ouc_desc, to_char(ins_date, 'DD/MM/YYYY') AS ins_date, scc_desc, sfilepath, apprfilepath, inc_close" &
                           " FROM ins_request WHERE inc_slno = @slno", sSlno)
        End Function

        ''' <summary>
        ''' One row whose first column is the address under which patient documents are served.
        ''' </summary>
        Public Function Getweblink() As DataTable
            Return GetData("SELECT hoc_web_imagepath FROM hospital", Nothing)
        End Function

        ''' <summary>
        ''' The number pattern for amounts: "0.00" for two decimal places, "0" for none.
        ''' </summary>
        Public Function FormatDecimal() As String
            Dim places As Integer = CInt(GetData("SELECT hoc_decimalplaces FROM hospital", Nothing).Rows(0).Item(0))
            If places = 0 Then
                Return "0"
            End If
            Return "0." & New String("0"c, places)
        End Function

        ''' <summary>
        ''' The request's procedure rows in order, with the net amount after the discount percent.
        ''' </summary>
        Public Function GetProcedureDetails(ByVal sSlno As String, ByVal sMode As String, ByVal sFlag As String) As DataTable
            Return GetData("SELECT row_number() OVER (ORDER BY pd_code) AS SiNo, cpt_code, pdc_alias, pcc_desc, pdc_desc, prn_qty, scn_oprate, scn_discountper," &
                           " prn_qty * scn_oprate * (100 - scn_discountper) / 100 AS NetAmnt, status, ins_approvalcode," &
                           " to_char(ins_appdate, 'DD/MM/YYYY') AS ins_appdate, ins_remarks, inc_slno, pd_code" &
                           " FROM ins_procedure WHERE inc_slno = @slno ORDER BY pd_code", sSlno)
        End Function

        ''' <summary>
        ''' The request's query log in time order.
        ''' </summary>
        Public Function GetQueryData(ByVal sSlno As String, ByVal sFor As String, ByVal sFilter As String) As DataTable
            Return GetData("SELECT to_char(qdatetime, 'DD/MM/YYYY') AS qdate, qdatetime, type, iqc_querytype, iqc_queryaskto, usc_name, query, filepath" &
                           " FROM ins_query WHERE inc_slno = @slno ORDER BY qdatetime", sSlno)
        End Function

        Private Function GetData(ByVal sSql As String, ByVal sSlno As String) As DataTable
            Dim dt As New DataTable
            Using con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("ConnectionString").ConnectionString)
                Using cmd As New NpgsqlCommand(sSql, con)
                    If sSlno IsNot Nothing Then
                        cmd.Parameters.AddWithValue("slno", CInt(sSlno))
                    End If
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        End Function

    End Class

End Namespace
