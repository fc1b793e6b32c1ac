Imports System.Configuration
Imports System.Data
Imports Cylaza.Mediware.CAS.Domain
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' The laundry's business logic over PostgreSQL (connection string "Laundry" in Web.config):
    ''' uniform requests from HR/HOD, and the names of the employees, departments and items they hold.
    ''' </summary>
    Public Class LaundryBLL

        Private Shared Function OpenConnection() As NpgsqlConnection
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Laundry").ConnectionString)
            con.Open()
            Return con
        End Function

        Private Shared Function Command(ByVal con As NpgsqlConnection, ByVal sql As String, ByVal ParamArray values() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(values(i)), values(i + 1))
            Next
            Return cmd
        End Function

        Private Shared Function Fill(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            Using con As NpgsqlConnection = OpenConnection(), reader As NpgsqlDataReader = Command(con, sql, values).ExecuteReader()
                dt.Load(reader)
            End Using
            Return dt
        End Function

        Private Shared Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Using con As NpgsqlConnection = OpenConnection()
                Return Command(con, sql, values).ExecuteScalar()
            End Using
        End Function

        ''' <summary>
        ''' The next free request number as text, zero-padded to numLength digits.
        ''' </summary>
        Public Function GetNextDocNoUnfrmRqstHRHOD(ByVal numLength As Integer) As String
            Return CInt(Scalar("SELECT COALESCE(MAX(URN_SERIAL), 0) + 1 FROM LL_UNIFORM_REQUEST_HDR")).ToString().PadLeft(numLength, "0"c)
        End Function

        Public Function GetEmpNameVIAempCode(ByVal empCode As String) As String
            Return If(Scalar("SELECT EMC_NAME FROM LL_EMPLOYEE WHERE EMC_CODE = @code", "code", empCode), "").ToString()
        End Function

        Public Function GetDeptNameVIAdeptCode(ByVal deptCode As String) As String
            Return If(Scalar("SELECT DPC_NAME FROM LL_DEPARTMENT WHERE DPC_CODE = @code", "code", deptCode), "").ToString()
        End Function

        ''' <summary>
        ''' Names and codes for the page's name lookups, those that hold the typed text: list HR or HOD (employees who may
        ''' request as such), DEPT, EMP (employees of department deptCode) or ITEM.
        ''' </summary>
        Public Function GetLookupList(ByVal list As String, ByVal text As String, ByVal deptCode As String) As DataTable
            Dim sql As String
            Select Case list
                Case "HR", "HOD"
                    sql = "SELECT EMC_NAME, EMC_CODE FROM LL_EMPLOYEE WHERE " & If(list = "HR", "EMB_HR", "EMB_HOD") & " AND EMC_NAME ILIKE @text"
                Case "DEPT"
                    sql = "SELECT DPC_NAME, DPC_CODE FROM LL_DEPARTMENT WHERE DPC_NAME ILIKE @text"
                Case "EMP"
                    sql = "SELECT EMC_NAME, EMC_CODE FROM LL_EMPLOYEE WHERE EMC_DEPT_CODE = @dept AND EMC_NAME ILIKE @text"
                Case Else
                    sql = "SELECT UIC_NAME, UIC_CODE FROM LL_UNIFORM_ITEM WHERE UIC_NAME ILIKE @text"
            End Select
            Return Fill(sql & " ORDER BY 1 LIMIT 20", "text", "%" & text.Trim() & "%", "dept", deptCode)
        End Function

        ''' <summary>
        ''' The requests for the search grid, newest first. Each filter applies only when it is given
        ''' (Date.MinValue, "" and 0 mean any); requestedBy is a part of the requester's name.
        ''' HRHODName holds the requester's code: the page turns it into the name.
        ''' </summary>
        Public Function GetSearchGridUniformRequestHRHOD(ByVal referenceDate As Date, ByVal entryDate As Date, ByVal requestedByType As String,
                                                         ByVal requestedBy As String, ByVal docNo As Integer) As DataTable
            Return Fill("SELECT h.URN_SERIAL AS ""DocNo"", TRIM(h.URC_REQUESTED_BY_TYPE) AS ""HRHOD"", h.URC_REQUESTED_BY AS ""HRHODName"", " &
                        "COUNT(DISTINCT d.UDC_DEPT_CODE) AS ""NoDepartments"", COUNT(DISTINCT d.UDC_EMP_CODE) AS ""NoEmployees"", " &
                        "COUNT(DISTINCT d.UDC_ITEM_CODE) AS ""NoUniformTypes"", COALESCE(SUM(d.UDN_QTY), 0) AS ""TotalUniforms"", " &
                        "TO_CHAR(h.URD_REFDATE, 'DD/MM/YYYY') AS ""ReferenceDate"", TO_CHAR(h.URD_ENTRYDATE, 'DD/MM/YYYY') AS ""EntryDate"" " &
                        "FROM LL_UNIFORM_REQUEST_HDR h LEFT JOIN LL_UNIFORM_REQUEST_DTL d ON d.UDN_SERIAL = h.URN_SERIAL " &
                        "LEFT JOIN LL_EMPLOYEE e ON e.EMC_CODE = h.URC_REQUESTED_BY " &
                        "WHERE (@refDate::date IS NULL OR h.URD_REFDATE = @refDate::date) " &
                        "AND (@entryDate::date IS NULL OR h.URD_ENTRYDATE::date = @entryDate::date) " &
                        "AND (@type = '' OR TRIM(h.URC_REQUESTED_BY_TYPE) = @type) " &
                        "AND (@name = '' OR e.EMC_NAME ILIKE '%' || @name || '%') " &
                        "AND (@docNo = 0 OR h.URN_SERIAL = @docNo) " &
                        "GROUP BY h.URN_SERIAL ORDER BY h.URN_SERIAL DESC",
                        "refDate", If(referenceDate = Date.MinValue, DBNull.Value, CObj(referenceDate)),
                        "entryDate", If(entryDate = Date.MinValue, DBNull.Value, CObj(entryDate)),
                        "type", requestedByType, "name", requestedBy.Trim(), "docNo", docNo)
        End Function

        ''' <summary>
        ''' The header of request docNo. The transaction type names the screen; this page's is "uniformRequestHRHOD".
        ''' </summary>
        Public Function GetHeaderSearchResult(ByVal docNo As Integer, ByVal transactionType As String) As DataTable
            Return Fill("SELECT URN_SERIAL, URD_REFDATE, URC_REQUESTED_BY_TYPE, URC_REQUESTED_BY, URC_REMARKS " &
                        "FROM LL_UNIFORM_REQUEST_HDR WHERE URN_SERIAL = @serial", "serial", docNo)
        End Function

        ''' <summary>
        ''' The item rows of request docNo, as the page's repeater binds them (SaveMode 1: saved).
        ''' The page passes Date.MinValue for both dates: any date.
        ''' </summary>
        Public Function GetDtlsSearchResult(ByVal docNo As Integer, ByVal transactionType As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
            Return Fill("SELECT d.UDN_SLNO AS ""SLno"", d.UDC_DEPT_CODE AS ""DeptCode"", p.DPC_NAME AS ""DeptName"", " &
                        "d.UDC_EMP_CODE AS ""EmpCode"", e.EMC_NAME AS ""EmpName"", d.UDC_ITEM_CODE AS ""ItemCode"", " &
                        "i.UIC_NAME AS ""ItemName"", d.UDN_QTY AS ""Qty"", 0 AS ""EditMode"", 0 AS ""RemoveMode"", 1 AS ""SaveMode"" " &
                        "FROM LL_UNIFORM_REQUEST_DTL d LEFT JOIN LL_DEPARTMENT p ON p.DPC_CODE = d.UDC_DEPT_CODE " &
                        "LEFT JOIN LL_EMPLOYEE e ON e.EMC_CODE = d.UDC_EMP_CODE LEFT JOIN LL_UNIFORM_ITEM i ON i.UIC_CODE = d.UDC_ITEM_CODE " &
                        "WHERE d.UDN_SERIAL = @serial ORDER BY d.UDN_SLNO", "serial", docNo)
        End Function

        ''' <summary>
        ''' Stores the request under header.SerialNo in one transaction: a new one is inserted; an existing one
        ''' that is not issued gets the header and the rows as they now stand (less those marked RemoveMode).
        ''' Returns True when stored, or the String "Item Issued" for an issued request, which stays as it was.
        ''' </summary>
        Public Function SaveLLuniformRequestHRHOD(ByVal header As LLuniformRequestHRHODhdrDto) As Object
            Using con As NpgsqlConnection = OpenConnection(), tran As NpgsqlTransaction = con.BeginTransaction()
                ' The page doubles each quote of the remarks for SQL text; as a parameter they are stored as typed.
                Dim values() As Object = {"serial", header.SerialNo, "refNo", header.ReferenceNo,
                                          "refDate", header.ReferenceDate,
                                          "type", header.WhetherHRorHOD, "by", header.UsercodeHRorHOD,
                                          "remarks", header.Remarks.Replace("''", "'"), "user", If(header.UserCode, "")}
                Dim issued As Object = Command(con, "SELECT URB_ISSUED FROM LL_UNIFORM_REQUEST_HDR WHERE URN_SERIAL = @serial FOR UPDATE",
                                               "serial", header.SerialNo).ExecuteScalar()
                If issued Is Nothing Then
                    Command(con, "INSERT INTO LL_UNIFORM_REQUEST_HDR (URN_SERIAL, URN_REFNO, URD_REFDATE, URC_REQUESTED_BY_TYPE, URC_REQUESTED_BY, " &
                            "URC_REMARKS, URC_USERCODE) VALUES (@serial, @refNo, @refDate, @type, @by, @remarks, @user)", values).ExecuteNonQuery()
                ElseIf CBool(issued) Then
                    Return "Item Issued"
                Else
                    Command(con, "UPDATE LL_UNIFORM_REQUEST_HDR SET URN_REFNO = @refNo, URD_REFDATE = @refDate, URC_REQUESTED_BY_TYPE = @type, " &
                            "URC_REQUESTED_BY = @by, URC_REMARKS = @remarks, URC_USERCODE = @user WHERE URN_SERIAL = @serial", values).ExecuteNonQuery()
                    Command(con, "DELETE FROM LL_UNIFORM_REQUEST_DTL WHERE UDN_SERIAL = @serial", "serial", header.SerialNo).ExecuteNonQuery()
                End If
                For Each row As LLuniformRequestHRHODdtlDto In header.UnfrmRqstList
                    If Not row.RemoveMode Then
                        Command(con, "INSERT INTO LL_UNIFORM_REQUEST_DTL (UDN_SERIAL, UDN_SLNO, UDC_DEPT_CODE, UDC_EMP_CODE, UDC_ITEM_CODE, UDN_QTY) " &
                                "VALUES (@serial, @slNo, @dept, @emp, @item, @qty)", "serial", header.SerialNo, "slNo", row.ListOrderSerial,
                                "dept", row.DepartmentCode, "emp", row.EmployeeCode, "item", row.ItemCode, "qty", row.Qty).ExecuteNonQuery()
                    End If
                Next
                tran.Commit()
                Return True
            End Using
        End Function

    End Class

End Namespace
