Imports System.Data
Imports System.Data.DataTable
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core

Partial Class Laundry_UnifromRequest
    Inherits System.Web.UI.Page
    Dim _genFun As GenFunction = New GenFunction()

    ''' <summary>
    ''' Work happens only on the first request, and postbacks leave the form to the control events.
    ''' With a DoctrNo value the saved document is loaded with its header fields locked. Without it
    ''' the page opens a blank entry form with a fresh document number.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This runs before the IsPostBack test, so every request, postbacks included, passes the
        ' session check first.
        _genFun.CheckSession()
        If Me.Page.IsPostBack = False Then
            Try
                ' Request's indexer looks the name up across the query string, form, cookies and
                ' server variables, and the first match decides which branch runs.
                If Not IsNothing(Request("DoctrNo")) Then
                    ' This disables the requisitioner box in the browser. The disabled state lives
                    ' only in the response that carries this script.
                    _genFun.RunScript(Me, "$('#txtHRHOD').attr('disabled', 'disabled')", True)
                    ListGridViewforSearch(Request("DoctrNo").ToString.Trim)
                    ' rptItemSelection_ItemCommand reads this key on every repeater postback and
                    ' re-registers the disabling scripts when it says "disabled". A new response
                    ' renders these controls enabled unless the scripts are registered again.
                    Session.Add("statusBaseControl", "disabled")
                    tdDoc.Visible = True
                Else
                    ' The order matters: panels are switched first, then initializeDatas binds the
                    ' empty repeater and fetches the next number, and finally the lock flag is
                    ' cleared.
                    DataEntryVisible()
                    initializeDatas()
                    ' Both branches set this key, and rptItemSelection_ItemCommand later calls
                    ' ToString on it. If the key were missing that call would throw, and its Catch
                    ' would show the error.
                    Session.Item("statusBaseControl") = "" 'base control enabled
                End If

            Catch ex As Exception
                ' Errors while loading are only logged, and the user sees whatever state the page
                ' reached before the exception.
                _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            End Try
        End If
       
    End Sub

    ''' <summary>
    ''' Shows the header and item-entry area and hides the search area. SearchVisible is its exact
    ''' mirror, so any new panel must be toggled in both.
    ''' </summary>
    Sub DataEntryVisible()
        Try
            DataEntryRow_1.Visible = True
            DataEntryRow_2.Visible = True
            ' The footer tool bar is switched by script rather than by a server property, so the
            ' change applies only in the response that carries it.
            Me._genFun.RunScript(Me, "$('#divFooterTools').css('display','block');", True)

            divRepeater.Visible = True
            SearchROW.Visible = False
            SearchROWcontent.Visible = False
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Called by cmdSearch_Click. The page returns from search through DataEntryVisible, called by
    ''' btnClose_Click and ListGridViewforSearch.
    ''' </summary>
    Sub SearchVisible()
        Try
            DataEntryRow_1.Visible = False
            DataEntryRow_2.Visible = False
            Me._genFun.RunScript(Me, "$('#divFooterTools').css('display','none');", True)

            divRepeater.Visible = False
            SearchROW.Visible = True
            SearchROWcontent.Visible = True
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Prepares a blank request. It renders an empty item list, asks LaundryBLL for the next
    ''' document number and sets the requisitioner caption to match whichever of the HR or HOD radio
    ''' buttons is checked.
    ''' </summary>
    Sub initializeDatas()
        Try
            Dim objLaundry As New LaundryBLL

            ' Binding an empty table still renders the repeater's footer template. The footer
            ' holds the entry boxes that AddRow reads, so this bind must come before any item can
            ' be added.
            FillRepeater()

            ' The returned number becomes the new document's serial. cmdSave_Click later sends
            ' TXTdocNo as both SerialNo and ReferenceNo.
            TXTdocNo.Value = objLaundry.GetNextDocNoUnfrmRqstHRHOD(5)
            ' The document-number cell is hidden for new entries and shown only when a saved
            ' document is loaded.
            tdDoc.Visible = False
            txtHRHOD.Style.Add("width", "80%")

            ' Same caption logic as inittxtHRHOD, but without clearing or focusing the box, since
            ' nothing has been typed yet on a fresh form.
            If RDBHR.Checked = True Then

                LBLhrHod.InnerText = RDBHR.Text & " Name "
                txtHRHOD.Attributes("placeholder") = "HR Name"
            Else
                LBLhrHod.InnerText = RDBHOD.Text & " Name "
                txtHRHOD.Attributes("placeholder") = "HOD Name"
                txtHRHOD.Attributes("size") = 5
            End If

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' sets Initial Datas Control disabled
    ''' </summary>
    ''' <remarks></remarks>
    Sub setBaseControlsDisabled()
        ' Each call registers its own script block, and all four run in the browser when the
        ' response loads. The session flag lets later repeater postbacks repeat this, because
        ' their responses render these controls enabled again.
        Try
            RunScript("$('#txtDate').attr('disabled', 'disabled');")
            RunScript("$('#RDBHR').attr('disabled', 'disabled');")
            RunScript("$('#RDBHOD').attr('disabled', 'disabled');")
            RunScript("$('#txtHRHOD').attr('disabled', 'disabled');")
            ' Read back at the start of rptItemSelection_ItemCommand to decide whether to lock the
            ' header again.
            Session.Item("statusBaseControl") = "disabled"

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Enables Initial data control
    ''' </summary>
    ''' <remarks></remarks>
    Sub setBaseControlsEnabled()
        ' Undoes setBaseControlsDisabled for the same four controls and clears the session flag,
        ' so later repeater postbacks no longer re-disable them. clear() calls it when starting a
        ' new document.
        Try
            RunScript("$('#txtDate').removeAttr('disabled');")
            RunScript("$('#RDBHR').removeAttr('disabled');")
            RunScript("$('#RDBHOD').removeAttr('disabled');")
            RunScript("$('#txtHRHOD').removeAttr('disabled');")
            Session.Item("statusBaseControl") = "" 'base control enabled

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Every script goes through ScriptManager, so it is emitted for full and partial postbacks
    ''' alike. Despite its name, addScriptTag only wraps the code in a jQuery document-ready handler
    ''' so it runs after the page DOM is built. The script tags themselves always come from the
    ''' final True argument.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            Script = "$(document).ready(function() {   " + Script + "});"
        End If
        ' The key is the current time to the second followed by a random Single from Rnd. Two
        ' blocks registered with the same type and key keep only the first, so the random part
        ' keeps several calls within one second distinct. For example, two calls in the same
        ' second yield the same 14-digit timestamp with two different fractions appended.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub

    ''' <summary>
    ''' When the selection moves within a radio group, both buttons can raise CheckedChanged. The
    ''' Checked test makes only the newly selected one rebuild the box.
    ''' </summary>
    Protected Sub RDBHR_CheckedChanged(sender As Object, e As EventArgs) Handles RDBHR.CheckedChanged
        Try
            If RDBHR.Checked = True Then
                inittxtHRHOD()
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the caption and placeholder for the selected requisitioner type, then empties the name
    ''' box and puts the cursor in it. This way a name entered under one type does not carry over to
    ''' the other.
    ''' </summary>
    Sub inittxtHRHOD()
        Try
            If RDBHR.Checked = True Then
                LBLhrHod.InnerText = RDBHR.Text & " Name "
                txtHRHOD.Attributes("placeholder") = "HR Name"
                txtHRHOD.Style.Add("width", "80%")

            Else
                LBLhrHod.InnerText = RDBHOD.Text & " Name "
                txtHRHOD.Attributes("placeholder") = "HOD Name"
                txtHRHOD.Style.Add("width", "80%")
            End If
            ' These three scripts run in order on page load: they empty the value, focus the box,
            ' then trigger its click handler.
            RunScript("$(txtHRHOD).val('');")
            RunScript("$(txtHRHOD).focus();")
            RunScript("$(txtHRHOD).click();")  'highlights the existing value
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Search-panel twin of inittxtHRHOD. Only the placeholder changes, and then the filter box is
    ''' emptied and focused.
    ''' </summary>
    Sub inittxtHRHODsearch()
        Try
            If RDBhrSearch.Checked = True Then
                txtHRHODSearch.Attributes("placeholder") = "HR Name"
            Else
                txtHRHODSearch.Attributes("placeholder") = "HOD Name"
            End If
            RunScript("$(txtHRHODSearch).val('');")
            RunScript("$(txtHRHODSearch).focus();")
            RunScript("$(txtHRHODSearch).click();")  'highlights the existing value
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Same guard as RDBHR_CheckedChanged. Both handlers end in inittxtHRHOD, which reads the
    ''' radios itself to pick the caption.
    ''' </summary>
    Protected Sub RDBHOD_CheckedChanged(sender As Object, e As EventArgs) Handles RDBHOD.CheckedChanged
        Try
            If RDBHOD.Checked = True Then
                inittxtHRHOD()
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' The search radios follow the same pattern, routing to inittxtHRHODsearch.
    ''' </summary>
    Protected Sub RDBhrSearch_CheckedChanged(sender As Object, e As EventArgs) Handles RDBhrSearch.CheckedChanged
        Try
            If RDBhrSearch.Checked = True Then
                inittxtHRHODsearch()
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Protected Sub RDBhodSearch_CheckedChanged(sender As Object, e As EventArgs) Handles RDBhodSearch.CheckedChanged
        Try
            If RDBhodSearch.Checked = True Then
                inittxtHRHODsearch()
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Binds a column-only table so the repeater renders no items but keeps its footer entry row.
    ''' Returns True on success. On an exception it logs and falls through, returning the Boolean
    ''' default False.
    ''' </summary>
    Private Function FillRepeater() As Boolean
        Try
            Dim dt As New DataTable
            dt.Columns.Add("SLno")
            dt.Columns.Add("DeptName")
            dt.Columns.Add("EmpName")
            dt.Columns.Add("ItemName")
            dt.Columns.Add("Qty")

            rptItemSelection.DataSource = dt
            rptItemSelection.DataBind()
            Return True
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Function

    ''' <summary>
    ''' Handles the item grid's four commands: AddRow, DeleteRow, ClearRow and EditRow. The repeater
    ''' keeps no data source between postbacks, so AddRow and DeleteRow rebuild the list into dtItem
    ''' from each item's hidden fields, change it and rebind. EditRow and ClearRow only work on the
    ''' footer entry row.
    ''' </summary>
    Protected Sub rptItemSelection_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.RepeaterCommandEventArgs) Handles rptItemSelection.ItemCommand
        Try
            ' Working table rebuilt on each command. Row code writes "SLno" while the column is
            ' named "SlNo"; both reach the same column because DataTable column lookup ignores
            ' case when only one name matches.
            Dim dtItem As New DataTable
            Dim dr As DataRow
            Dim Slno As Integer = 0
            Dim blnBaseControlsDisabled As Boolean = False
            dtItem.Columns.Add("SlNo")
            dtItem.Columns.Add("DeptCode")
            dtItem.Columns.Add("DeptName")
            dtItem.Columns.Add("EmpCode")
            dtItem.Columns.Add("EmpName")
            dtItem.Columns.Add("ItemCode")
            dtItem.Columns.Add("ItemName")
            dtItem.Columns.Add("Qty")
            ' New rows added here get 0. Rows loaded from a saved document, or updated through
            ' EditRow, get 1, and cmdSave_Click turns 1 into EditMode True.
            dtItem.Columns.Add("EditMode") 'edit -0 not edit -1
            ' RemoveMode 1 marks a saved row the user deleted. The row stays in the list so the
            ' save carries it, but rptItemSelection_ItemDataBound hides it.
            dtItem.Columns.Add("RemoveMode")
            ' SaveMode is copied from each item's hidSaved field. DeleteRow keeps any row whose
            ' hidSaved is 1 instead of dropping it.
            dtItem.Columns.Add("SaveMode")

            ' Cleared on every command and set to "Y" only when AddRow finishes, which lets
            ' cmdSave_Click tell whether its simulated add was accepted.
            ViewState("Added") = ""
            ' Client-side disabling must be registered again for each response, so when the header
            ' was locked the scripts are repeated here. The flag also lets EditRow lock it once
            ' more later.
            If Session.Item("statusBaseControl").ToString = "disabled" Then
                setBaseControlsDisabled()
                blnBaseControlsDisabled = True
            End If
            Select Case e.CommandName
                Case "AddRow"
                    'Validation
                    Dim x As Control = rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0)
                    ' The footer is the repeater's last child control, and FindControl on its
                    ' first child resolves through the naming container, the footer item. The
                    ' checks run in order and stop at the first blank field, showing its warning
                    ' and focusing it.
                    If CType((x.FindControl("txtDEPT")), TextBox).Text = "" Then
                        RunScript("ShowError('Warning','Department Name cannot be blank');")
                        CType((x.FindControl("txtDEPT")), TextBox).Focus()
                        Exit Sub
                    End If
                    If CType((x.FindControl("txtEMP")), TextBox).Text = "" Then
                        RunScript("ShowError('Warning','Employee Name cannot be blank');")
                        CType((x.FindControl("txtEMP")), TextBox).Focus()
                        Exit Sub
                    End If
                    If CType((x.FindControl("txtITEMS")), TextBox).Text = "" Then
                        RunScript("ShowError('Warning','Item Name cannot be blank');")
                        CType((x.FindControl("txtITEMS")), TextBox).Focus()
                        Exit Sub
                    End If
                    If CType((x.FindControl("txtQTY")), TextBox).Text = "" Then
                        RunScript("ShowError('Warning','Item Quantity cannot be blank');")
                        CType((x.FindControl("txtQTY")), TextBox).Focus()
                        Exit Sub
                    End If
                    ' Val reads only the leading number, so text like "abc" counts as 0 and is
                    ' refused, while "2abc" counts as 2.
                    If Val(CType((x.FindControl("txtQTY")), TextBox).Text) = 0 Then
                        RunScript("ShowError('Warning','Quantity should not be zero');")
                        Exit Sub
                    End If

                    x = Nothing
                    'end of validation

                    Dim r As Repeater = rptItemSelection
                    ' The loop copies every existing item, including ones hidden as removed, from
                    ' its hidden fields. It renumbers them 1, 2, 3 in order, so afterwards Slno
                    ' holds the item count.
                    dtItem.Clear()
                    For i As Integer = 0 To rptItemSelection.Items.Count - 1
                        dr = dtItem.NewRow
                        Slno = Slno + 1
                        dr("SLno") = Slno
                        dr("DeptCode") = CType(r.Items(i).FindControl("hidDeptCode"), HtmlInputHidden).Value
                        dr("DeptName") = CType(r.Items(i).FindControl("hidDeptName"), HtmlInputHidden).Value
                        dr("EmpCode") = CType(r.Items(i).FindControl("hidEmpCode"), HtmlInputHidden).Value
                        dr("EmpName") = CType(r.Items(i).FindControl("hidEmpName"), HtmlInputHidden).Value
                        dr("ItemCode") = CType(r.Items(i).FindControl("hidItemCode"), HtmlInputHidden).Value
                        dr("ItemName") = CType(r.Items(i).FindControl("hidItemName"), HtmlInputHidden).Value
                        dr("Qty") = Val(CType(r.Items(i).FindControl("hidQty"), HtmlInputHidden).Value)
                        dr("EditMode") = CType(r.Items(i).FindControl("hidEdit"), HtmlInputHidden).Value
                        dr("RemoveMode") = CType(r.Items(i).FindControl("hidRemove"), HtmlInputHidden).Value
                        dr("SaveMode") = CType(r.Items(i).FindControl("hidSaved"), HtmlInputHidden).Value

                        dtItem.Rows.Add(dr)
                    Next
                    r = Nothing

                    ' Second handle on the footer, used for the edit-or-add decision and for
                    ' filling the row.
                    Dim z As Control = rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0)

                    ' Update path. EditRow set hdnMode to "E" and stored the loaded row's number
                    ' in hidFootItemSlno, so when that number is in the table the existing row is
                    ' overwritten in place and flagged EditMode 1. Not binds to the Count = 0
                    ' comparison, so the test reads "found and in edit mode".
                    If Not dtItem.Select("SLno='" & CType(z.FindControl("hidFootItemSlno"), HtmlInputHidden).Value & "'").Count = 0 And hdnMode.Value = "E" Then
                        ' Reset so the next add from the footer creates a new row unless EditRow
                        ' is clicked again.
                        hdnMode.Value = ""
                        dr = dtItem.Select("SLno='" & CType(z.FindControl("hidFootItemSlno"), HtmlInputHidden).Value & "'").FirstOrDefault
                        dr("EditMode") = 1
                    Else
                        ' Add path: a new row is allowed only if no row has the same employee,
                        ' department and item codes. For example, with rows (E1, D1, I1) and (E2,
                        ' D1, I1), adding E1, D1, I1 again is refused, while E1, D1, I2 is
                        ' accepted.
                        If dtItem.Select("EmpCode='" & CType(z.FindControl("txtEMPhideList"), HtmlInputHidden).Value & "' and " & _
                                         "(DeptCode='" & CType(z.FindControl("txtDEPThideList"), HtmlInputHidden).Value & "' and " & _
                                        "ItemCode='" & CType(z.FindControl("txtITEMhideList"), HtmlInputHidden).Value & "')").Count = 0 Then
                            ' NewRow creates a detached row that joins the table only at the
                            ' Rows.Add below. It takes the next number, so with three rows it gets
                            ' 4.
                            dr = dtItem.NewRow
                            Slno = Slno + 1
                            dr("SlNo") = Slno
                            dr("EditMode") = 0
                            dr("RemoveMode") = 0
                            dr("SaveMode") = 0
                        Else
                            RunScript("ShowError('Warning','Item already added');")
                            CType((z.FindControl("txtITEMS")), TextBox).Focus()
                            Exit Sub
                        End If
                    End If
                    ' Both paths fill the row from the footer: display names come from the text
                    ' boxes and codes from the hidden list fields.
                    dr("DeptCode") = CType(z.FindControl("txtDEPThideList"), HtmlInputHidden).Value
                    dr("DeptName") = CType(z.FindControl("txtDEPT"), TextBox).Text
                    dr("EmpCode") = CType(z.FindControl("txtEMPhideList"), HtmlInputHidden).Value
                    dr("EmpName") = CType(z.FindControl("txtEMP"), TextBox).Text
                    dr("ItemCode") = CType(z.FindControl("txtITEMhideList"), HtmlInputHidden).Value
                    dr("ItemName") = CType(z.FindControl("txtITEMS"), TextBox).Text
                    dr("Qty") = Val(CType(z.FindControl("txtQTY"), TextBox).Text)

                    ' For a new row this test repeats the earlier one and adds the row. An edited
                    ' row is already in the table with exactly these codes, so the test finds it
                    ' and it is not added twice.
                    If dtItem.Select("EmpCode='" & CType(z.FindControl("txtEMPhideList"), HtmlInputHidden).Value & "' and " & _
                                    "(DeptCode='" & CType(z.FindControl("txtDEPThideList"), HtmlInputHidden).Value & "' and " & _
                                    "ItemCode='" & CType(z.FindControl("txtITEMhideList"), HtmlInputHidden).Value & "')").Count = 0 Then
                        dtItem.Rows.Add(dr)
                    End If

                    ' Marks all rows unchanged before binding. The bind rewrites every item's
                    ' hidden fields from the table, which is the state the next postback reads.
                    dtItem.AcceptChanges()
                    rptItemSelection.DataSource = dtItem
                    rptItemSelection.DataBind()
                    ViewState("Added") = "Y"

                    'focus at last row
                    rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0).FindControl("txtDEPT").Focus()
                    ' The server-side Focus sets the initial cursor, and this script then fires
                    ' the footer box's client click handler.
                    RunScript("$('#rptItemSelection_txtDEPT').click();")

                    z = Nothing
                ' DeleteRow rebuilds the list, keeping every row whose number differs from the
                ' command argument, plus the target itself when it was already saved. An unsaved
                ' target disappears; a saved one stays with RemoveMode 1. Example: unsaved rows 1,
                ' 2, 3 and delete 2 gives rows 1 and 2, with the old row 3 now numbered 2.
                Case "DeleteRow"
                    Dim r As Repeater = rptItemSelection
                    dtItem.Clear()
                    For i As Integer = 0 To rptItemSelection.Items.Count - 1
                        If e.CommandArgument <> CType(r.Items(i).FindControl("hidSLno"), HtmlInputHidden).Value _
                            Or CType(r.Items(i).FindControl("hidSaved"), HtmlInputHidden).Value = 1 Then

                            dr = dtItem.NewRow
                            Slno = Slno + 1
                            dr("SLno") = Slno
                            dr("DeptCode") = CType(r.Items(i).FindControl("hidDeptCode"), HtmlInputHidden).Value
                            dr("DeptName") = CType(r.Items(i).FindControl("hidDeptName"), HtmlInputHidden).Value
                            dr("EmpCode") = CType(r.Items(i).FindControl("hidEmpCode"), HtmlInputHidden).Value
                            dr("EmpName") = CType(r.Items(i).FindControl("hidEmpName"), HtmlInputHidden).Value
                            dr("ItemCode") = CType(r.Items(i).FindControl("hidItemCode"), HtmlInputHidden).Value
                            dr("ItemName") = CType(r.Items(i).FindControl("hidItemName"), HtmlInputHidden).Value
                            dr("Qty") = Val(CType(r.Items(i).FindControl("hidQty"), HtmlInputHidden).Value)
                            dr("EditMode") = CType(r.Items(i).FindControl("hidEdit"), HtmlInputHidden).Value
                            dr("SaveMode") = CType(r.Items(i).FindControl("hidSaved"), HtmlInputHidden).Value

                            ' Only a target row that was already saved gets RemoveMode 1. Every
                            ' other kept row carries its previous RemoveMode, so earlier removals
                            ' persist.
                            If e.CommandArgument = CType(r.Items(i).FindControl("hidSLno"), HtmlInputHidden).Value _
                               And CType(r.Items(i).FindControl("hidSaved"), HtmlInputHidden).Value = 1 Then
                                dr("RemoveMode") = 1
                            Else
                                dr("RemoveMode") = CType(r.Items(i).FindControl("hidRemove"), HtmlInputHidden).Value
                            End If

                            dtItem.Rows.Add(dr)
                        End If
                    Next
                    r = Nothing
                    dtItem.AcceptChanges()
                    rptItemSelection.DataSource = dtItem
                    rptItemSelection.DataBind()

                    'focus at last row
                    rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0).FindControl("txtDEPT").Focus()
                    RunScript("$('#rptItemSelection_txtDEPT').click();")

                Case "ClearRow"
                    'clear all data inside repeater controls
                    Dim footer As Control = rptItemSelection.Controls(rptItemSelection.Controls.Count - 1)
                    ' The footer boxes are addressed by their real ClientID values. The clearing
                    ' runs in the browser after load, and the server-side values of these boxes
                    ' are not changed here.
                    RunScript("$('#" & footer.FindControl("txtDEPT").ClientID & "').val('');$('#" & footer.FindControl("txtEMP").ClientID & "').val('');" & _
                                "$('#" & footer.FindControl("txtITEMS").ClientID & "').val('');$('#" & footer.FindControl("txtQTY").ClientID & "').val('');", True)
                    hdnMode.Value = "" 'the cleared row is a new item, not the row that EditRow loaded

                    rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0).FindControl("txtDEPT").Focus()
                    RunScript("$('#rptItemSelection_txtDEPT').click();")

                Case "EditRow"
                    ' Edit mode makes the next AddRow overwrite the loaded row instead of adding
                    ' one. The list itself is not rebound; only the footer boxes are filled.
                    hdnMode.Value = "E"
                    Dim r As Repeater = rptItemSelection
                    dtItem.Clear()
                    'load row to footer
                    For i As Integer = 0 To rptItemSelection.Items.Count - 1

                        ' The command argument is the row number, matched against each item's
                        ' hidSLno. The matching row's names go to both the visible box and the
                        ' active-list field, and its codes go to the hide-list field.
                        If e.CommandArgument = CType(r.Items(i).FindControl("hidSLno"), HtmlInputHidden).Value Then

                            Dim x As Control = rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0)

                            If dtItem.Select("EmpCode='" & CType(x.FindControl("txtEMPhideList"), HtmlInputHidden).Value & "' and " & _
                                    "(DeptCode='" & CType(x.FindControl("txtDEPThideList"), HtmlInputHidden).Value & "' and " & _
                                    "ItemCode='" & CType(x.FindControl("txtITEMhideList"), HtmlInputHidden).Value & "')").Count = 0 Then


                                CType(x.FindControl("txtDEPTactiveList"), HtmlInputHidden).Value = CType(rptItemSelection.Items(i).FindControl("hidDeptName"), HtmlInputHidden).Value

                                CType(x.FindControl("txtDEPT"), TextBox).Text = CType(rptItemSelection.Items(i).FindControl("hidDeptName"), HtmlInputHidden).Value

                                CType(x.FindControl("txtDEPThideList"), HtmlInputHidden).Value = CType(rptItemSelection.Items(i).FindControl("hidDeptCode"), HtmlInputHidden).Value


                                CType(x.FindControl("txtEMPactiveList"), HtmlInputHidden).Value = CType(rptItemSelection.Items(i).FindControl("hidEmpName"), HtmlInputHidden).Value

                                CType(x.FindControl("txtEMP"), TextBox).Text = CType(rptItemSelection.Items(i).FindControl("hidEmpName"), HtmlInputHidden).Value

                                CType(x.FindControl("txtEMPhideList"), HtmlInputHidden).Value = CType(rptItemSelection.Items(i).FindControl("hidEmpCode"), HtmlInputHidden).Value


                                CType(x.FindControl("txtITEMactiveList"), HtmlInputHidden).Value = CType(rptItemSelection.Items(i).FindControl("hidItemName"), HtmlInputHidden).Value

                                CType(x.FindControl("txtITEMS"), TextBox).Text = CType(rptItemSelection.Items(i).FindControl("hidItemName"), HtmlInputHidden).Value

                                CType(x.FindControl("txtITEMhideList"), HtmlInputHidden).Value = CType(rptItemSelection.Items(i).FindControl("hidItemCode"), HtmlInputHidden).Value


                                CType(x.FindControl("txtQTY"), TextBox).Text = CType(rptItemSelection.Items(i).FindControl("hidQty"), HtmlInputHidden).Value
                                ' AddRow later looks up this number to find the row to overwrite.
                                CType(x.FindControl("hidFootItemSlno"), HtmlInputHidden).Value = CType(rptItemSelection.Items(i).FindControl("hidSLno"), HtmlInputHidden).Value
                            End If

                            x = Nothing
                        End If
                    Next

                    r = Nothing

                    rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0).FindControl("txtDEPT").Focus()
                    RunScript("$('#rptItemSelection_txtDEPT').click();")

                    ' Repeats the locking registered at the start of the handler when the header
                    ' was locked.
                    If blnBaseControlsDisabled Then
                        setBaseControlsDisabled()
                    End If

                    ' A document-ready copy of the focus and click, so they run after the page has
                    ' finished loading.
                    RunScript("$('#rptItemSelection_txtDEPT').focus();$('#rptItemSelection_txtDEPT').click();", True)
            End Select

        Catch ex As Exception
            ' JavaScriptStringEncode escapes quotes and line breaks in the message so it cannot
            ' end the script's string literal early.
            RunScript("ShowError('Warning','" & System.Web.HttpUtility.JavaScriptStringEncode(ex.Message) & "');")
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Discards the current entry and starts a new document, then calls the page's client function
    ''' forFocusingCursor.
    ''' </summary>
    Protected Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Try
            clear()
            RunScript("forFocusingCursor();")
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Empties the header and unbinds the list, then initializeDatas renders the empty footer again
    ''' and fetches a new number. The save button and header controls are re-enabled and the session
    ''' flag is reset, so a document opened with its header locked becomes a fresh editable one.
    ''' </summary>
    Sub clear()
        Try
            txtDate.Value = ""
            ' RDBHR is checked before initializeDatas runs, so the caption it sets is the HR one.
            RDBHR.Checked = True
            RDBHOD.Checked = False
            txtHRHOD.Value = ""
            txtRemarks.Value = ""

            ' Binding Nothing drops all items. initializeDatas then binds the empty table so the
            ' footer entry row reappears.
            rptItemSelection.DataSource = Nothing
            rptItemSelection.DataBind()
            initializeDatas()

            RunScript("$('#cmdSave').removeAttr('disabled');")
            setBaseControlsEnabled()
           
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Calls the parent window's jQuery to close the dialog in element CallingPageDiv, which
    ''' applies when this page is shown inside that dialog.
    ''' </summary>
    Protected Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Try
            RunScript("window.parent.$('#CallingPageDiv').dialog('close');")
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Switches to the search panel with every filter empty and HR selected. It then lists
    ''' documents using those empty filters and puts the cursor in the first date box.
    ''' </summary>
    Protected Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        Try
            SearchVisible()
            txtDateSearch.Value = ""
            TXTdateEntrySearch.Value = ""
            txtdocSearchNo.Value = ""
            txtHRHODSearch.Value = ""
            RDBhrSearch.Checked = True
            RDBhodSearch.Checked = False
            txtHRHODSearch.Attributes("placeholder") = "HR Name"
            fillGrid()
            txtDateSearch.Focus()
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Reads the search filters, fetches matching documents from LaundryBLL and binds them to
    ''' grdList, then replaces column 2's employee code with the name. Blank dates stay at the
    ''' default Date value and a blank type and name pass empty strings. Val turns a blank document
    ''' number into 0.
    ''' </summary>
    Sub fillGrid(Optional numLength As Integer = 5)
        Try
            Dim objLaundry As New LaundryBLL
            Dim dt As New DataTable
            Dim refDate, reqDate As Date
            Dim requestedByType As String = ""
            Dim requestedBY As String = ""

            'Check if the entered date is valid
            If txtDateSearch.Value <> "" Then
                ' Both date boxes must be dd/MM/yyyy, and a bad value in either gives the same
                ' "Invalid Transaction Date" message through the Catch below.
                If _genFun.ConvertToDate(txtDateSearch.Value, refDate, "dd/MM/yyyy") = False Then Throw New Exception("Invalid Transaction Date")
            End If
            If TXTdateEntrySearch.Value <> "" Then
                If _genFun.ConvertToDate(TXTdateEntrySearch.Value, reqDate, "dd/MM/yyyy") = False Then Throw New Exception("Invalid Transaction Date")
            End If
            ' The type is sent only along with a name. With a blank name, both stay empty
            ' whichever radio is checked.
            If txtHRHODSearch.Value <> "" Then
                If RDBhrSearch.Checked = True Then
                    requestedByType = "HR"
                    requestedBY = txtHRHODSearch.Value
                Else
                    requestedByType = "HOD"
                    requestedBY = txtHRHODSearch.Value

                End If
            End If

            ' The arguments run in order: reference date, entry date, requisitioner type, name,
            ' document number.
            dt = objLaundry.GetSearchGridUniformRequestHRHOD(refDate, reqDate, _
                                                             requestedByType, requestedBY, Val(txtdocSearchNo.Value))

            If dt.Rows.Count > 0 Then
                Me.grdList.DataSource = dt
                Me.grdList.DataBind()
                ' After binding, grdList.Rows holds only the current page's rows, so one name
                ' lookup is made per displayed row.
                For i As Integer = 0 To grdList.Rows.Count - 1
                    'if login user is employee so in hrhod active tbl code will be stored
                    grdList.Rows(i).Cells(2).Text = objLaundry.GetEmpNameVIAempCode(grdList.Rows(i).Cells(2).Text.Trim)

                Next
            Else
                ' An empty string enumerates no items, so this bind clears the grid to its empty
                ' state.
                Me.grdList.DataSource = ""
                Me.grdList.DataBind()
            End If

        Catch ex As Exception
            ' Errors are shown to the user as well as logged.
            RunScript("ShowError('Error','" & System.Web.HttpUtility.JavaScriptStringEncode(ex.Message) & "');")
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns to data entry and resets the filters, then reloads the grid so it is current when
    ''' search is opened next.
    ''' </summary>
    Protected Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Try
            DataEntryVisible()
            txtDateSearch.Value = ""
            TXTdateEntrySearch.Value = ""
            txtdocSearchNo.Value = ""
            txtHRHODSearch.Value = ""
            RDBhrSearch.Checked = True
            fillGrid()
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' The grid keeps no data between postbacks, so after the page index changes fillGrid fetches
    ''' again with the current filter values.
    ''' </summary>
    Protected Sub grdList_PageIndexChanging(sender As Object, e As GridViewPageEventArgs) Handles grdList.PageIndexChanging
        Try
            grdList.PageIndex = e.NewPageIndex
            fillGrid()
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' EditItem loads the chosen document into the entry form. DeleteItem only asks in the browser
    ''' through the page's Confirmation function. Issue moves to the uniform issue page for that
    ''' document. In each case the command argument is the document number.
    ''' </summary>
    Protected Sub grdList_RowCommand(sender As Object, e As GridViewCommandEventArgs) Handles grdList.RowCommand
        Try
            If e.CommandName = "EditItem" Then

                ListGridViewforSearch(e.CommandArgument)
                tdDoc.Visible = True
                ' Narrower than the 80% used for new entries, since the document-number cell is
                ' now visible beside it.
                txtHRHOD.Style.Add("width", "78%")
            ElseIf e.CommandName = "DeleteItem" Then

                Dim msg As String
                msg = "Doc No. - <b>" & e.CommandArgument.ToString & "</b> will be deleted. Are you sure want to continue?<br/><br/>"
                RunScript("Confirmation('" & msg & "');")
            End If

            If e.CommandName = "Issue" Then
                ' The issue page receives the document number as DocNo, together with fixed menu,
                ' submenu, code and module values.
                Response.Redirect("UnifromIssue.aspx?" + "MenuName=" + "Uniform Issue" + "&Nsubmenuid=" + "LLtra003" + "&Code=" + "-1" + "&Module=" + "LD" + "&DocNo=" & e.CommandArgument & "")
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Loads a saved document: header fields first, then detail rows into the repeater. Header
    ''' controls are locked through setBaseControlsDisabled, detail rows are marked as existing, and
    ''' the entry panel is shown. Numbers that are not positive load no header, and the entry panel
    ''' is still shown.
    ''' </summary>
    Sub ListGridViewforSearch(ByVal DocNumSearch As String)
        Try
            Dim objLaundry As New LaundryBLL
            Dim dtHDR As New DataTable
            Dim dtDtls As New DataTable

            ' Val turns non-numeric text into 0, so "abc" skips both queries and dtDtls stays an
            ' empty table.
            If Val(DocNumSearch) > 0 Then

                dtHDR = objLaundry.GetHeaderSearchResult(Val(DocNumSearch), "uniformRequestHRHOD")

                dtDtls = objLaundry.GetDtlsSearchResult(Val(DocNumSearch), "uniformRequestHRHOD", Date.MinValue, Date.MinValue)

                If dtHDR.Rows.Count > 0 Then

                    ' The date is shown in the same dd/MM/yyyy layout that fillGrid and
                    ' cmdSave_Click parse.
                    txtDate.Value = Format(dtHDR.Rows(0)("URD_REFDATE"), "dd/MM/yyyy")
                    TXTdocNo.Value = dtHDR.Rows(0)("URN_SERIAL").ToString

                    ' The stored type is compared with "HR" followed by two spaces, so only that
                    ' exact padded value selects HR. Any other value selects HOD.
                    If dtHDR.Rows(0)("URC_REQUESTED_BY_TYPE") = "HR  " Then
                        RDBHR.Checked = True
                        RDBHOD.Checked = False
                        LBLhrHod.InnerText = "HR Name"
                    Else
                        RDBHOD.Checked = True
                        RDBHR.Checked = False
                        LBLhrHod.InnerText = "HOD Name"
                    End If

                    ' The header stores the requisitioner's code. Its name goes to the visible box
                    ' and the active list, and the code goes to the hide list that cmdSave_Click
                    ' sends.
                    txtHRHOD.Value = objLaundry.GetEmpNameVIAempCode(dtHDR.Rows(0)("URC_REQUESTED_BY"))
                    txtHRHODActiveList.Value = txtHRHOD.Value
                    txtHRHODHideList.Value = dtHDR.Rows(0)("URC_REQUESTED_BY")

                    ' A null remark leaves the box as it was.
                    If Not IsDBNull(dtHDR.Rows(0)("URC_REMARKS")) Then
                        txtRemarks.Value = dtHDR.Rows(0)("URC_REMARKS")
                    End If

                    ' Locks the header controls and sets the session flag, so later repeater
                    ' commands keep them locked.
                    setBaseControlsDisabled()

                End If

            End If

            If dtDtls.Rows.Count > 0 Then

                ' After binding, each item's employee and department names are looked up from
                ' their codes. Each name goes both to the hidden field, which AddRow and DeleteRow
                ' copy, and to the label shown.
                rptItemSelection.DataSource = dtDtls
                rptItemSelection.DataBind()
                Dim empCode As String
                Dim DeptCode As String

                With rptItemSelection
                    For i As Integer = 0 To .Items.Count - 1

                        empCode = CType(.Items(i).FindControl("hidEmpCode"), HtmlInputHidden).Value
                        CType(.Items(i).FindControl("hidEmpName"), HtmlInputHidden).Value = objLaundry.GetEmpNameVIAempCode(empCode)

                        CType(.Items(i).FindControl("LBLempName"), Label).Text = CType(.Items(i).FindControl("hidEmpName"), HtmlInputHidden).Value

                        DeptCode = CType(.Items(i).FindControl("hidDeptCode"), HtmlInputHidden).Value
                        CType(.Items(i).FindControl("hidDeptName"), HtmlInputHidden).Value = objLaundry.GetDeptNameVIAdeptCode(DeptCode)

                        CType(.Items(i).FindControl("LBLDeptName"), Label).Text = CType(.Items(i).FindControl("hidDeptName"), HtmlInputHidden).Value

                        ' Marks every loaded row as existing, so cmdSave_Click sends it as
                        ' EditMode True.
                        CType(.Items(i).FindControl("hidEdit"), HtmlInputHidden).Value = 1

                    Next
                End With
            End If

            DataEntryVisible()
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Reruns the search with whatever filters are currently entered.
    ''' </summary>
    Protected Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            fillGrid()
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the document. A half-typed footer item is first pushed through AddRow with a synthetic
    ''' command. The header is then validated, and a header DTO holding one detail DTO per repeater
    ''' item goes to LaundryBLL. The Finally block re-enables the save button on every exit, Exit
    ''' Sub included.
    ''' </summary>
    Protected Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try

            ' Only the item name box decides whether a pending entry exists. The synthetic command
            ' uses the add button's own CommandName and argument with the footer as the item, so
            ' it takes the same case as a real click.
            If CType(rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0).FindControl("txtITEMS"), TextBox).Text <> "" Then
                Dim imgb As ImageButton = CType(rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0).FindControl("imgAdd"), ImageButton)
                Dim args As New CommandEventArgs(imgb.CommandName, imgb.CommandArgument)

                Dim cmdArgs As New RepeaterCommandEventArgs(rptItemSelection.Controls(rptItemSelection.Controls.Count - 1), imgb, args)
                rptItemSelection_ItemCommand(imgb, cmdArgs)
                If ViewState("Added") <> "Y" Then Exit Sub 'AddRow refused the pending item and said why

            End If

            Dim status As Boolean
            status = validateIssueReceipt()
            ' validateIssueReceipt returns True when something is missing, so True means stop.
            If status = True Then Exit Sub

            Dim LLunifrmRqstHRHODdtlList As List(Of LLuniformRequestHRHODdtlDto)
            Dim LLunifrmRqstHRHODhdr As New LLuniformRequestHRHODhdrDto
            Dim LLunifrmRqstHRHODdtl As LLuniformRequestHRHODdtlDto

            LLunifrmRqstHRHODdtlList = New List(Of LLuniformRequestHRHODdtlDto)

            Dim objLaundry As New LaundryBLL

            'saving to variable
            Dim ReferenceDate As Date
            ' A blank date leaves ReferenceDate at the default Date value; validateIssueReceipt
            ' has already required a date.
            If txtDate.Value <> "" Then
                If _genFun.ConvertToDate(txtDate.Value, ReferenceDate, "dd/MM/yyyy") = False Then Throw New Exception("Invalid Transaction Date")
            End If

            LLunifrmRqstHRHODhdr.SerialNo = Val(TXTdocNo.Value)
            LLunifrmRqstHRHODhdr.ReferenceNo = Val(TXTdocNo.Value)
            LLunifrmRqstHRHODhdr.ReferenceDate = ReferenceDate
            ' Apostrophes in the remarks and the requisitioner code are doubled before they reach
            ' LaundryBLL.
            LLunifrmRqstHRHODhdr.Remarks = txtRemarks.Value.Trim.Replace("'", "''")
            LLunifrmRqstHRHODhdr.UserCode = Session("UserCode")

            If RDBHR.Checked = True Then
                LLunifrmRqstHRHODhdr.WhetherHRorHOD = "HR"
            Else
                LLunifrmRqstHRHODhdr.WhetherHRorHOD = "HOD"

            End If
            ' The code comes from the hidden list field, not from the visible name box.
            LLunifrmRqstHRHODhdr.UsercodeHRorHOD = txtHRHODHideList.Value.Replace("'", "''")

            With rptItemSelection

                ' Items includes rows hidden by rptItemSelection_ItemDataBound, so rows flagged
                ' for removal travel with the save.
                For i As Integer = 0 To .Items.Count - 1
                    LLunifrmRqstHRHODdtl = New LLuniformRequestHRHODdtlDto
                    LLunifrmRqstHRHODdtl.SerialNoFRMhdr = LLunifrmRqstHRHODhdr.SerialNo
                    LLunifrmRqstHRHODdtl.ListOrderSerial = CType(.Items(i).FindControl("hidSLno"), HtmlInputHidden).Value
                    LLunifrmRqstHRHODdtl.DepartmentCode = CType(.Items(i).FindControl("hidDeptCode"), HtmlInputHidden).Value
                    LLunifrmRqstHRHODdtl.EmployeeCode = CType(.Items(i).FindControl("hidEmpCode"), HtmlInputHidden).Value
                    LLunifrmRqstHRHODdtl.ItemCode = CType(.Items(i).FindControl("hidItemCode"), HtmlInputHidden).Value
                    LLunifrmRqstHRHODdtl.Qty = CType(.Items(i).FindControl("hidQty"), HtmlInputHidden).Value

                    ' A hidden value of 1 becomes True and other numbers become False.
                    LLunifrmRqstHRHODdtl.EditMode = IIf(CType(.Items(i).FindControl("hidEdit"), HtmlInputHidden).Value = 1, True, False)
                    LLunifrmRqstHRHODdtl.RemoveMode = IIf(CType(.Items(i).FindControl("hidRemove"), HtmlInputHidden).Value = 1, True, False)
                    LLunifrmRqstHRHODdtlList.Add(LLunifrmRqstHRHODdtl)
                Next

            End With

            LLunifrmRqstHRHODhdr.UnfrmRqstList = LLunifrmRqstHRHODdtlList
            Dim result As Object
            'saving
            If rptItemSelection.Items.Count > 0 Then
                RunScript("$('#cmdSave').attr('disabled', 'disabled');")

                ' The save returns an Object. A Boolean is treated as success, the string "Item
                ' Issued" means the document has been issued and cannot be changed, and anything
                ' else is a general error.
                result = objLaundry.SaveLLuniformRequestHRHOD(LLunifrmRqstHRHODhdr)

            Else

                result = False
                RunScript("ShowError('Warning','No Data to Save.');")
            End If

            If TypeOf result Is Boolean Then
                RunScript("ShowError('Info','Data Saved Successfully');")
                ' After success, clear() resets the form for a new document.
                clear()
            ElseIf TypeOf result Is String And result = "Item Issued" Then
                RunScript("ShowError('Error','Item Already Issued. Modification not possible');")
                RunScript("$('#cmdSave').removeAttr('disabled');")
            Else
                RunScript("ShowError('Error','Something went wrong')")
            End If

        Catch ex As Exception
            RunScript("ShowError('Error','" & System.Web.HttpUtility.JavaScriptStringEncode(ex.Message) & "');")
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        Finally
            ' Registered last, so this enabling script runs after any disabling script registered
            ' above in the same response.
            RunScript("$('#cmdSave').removeAttr('disabled');")

        End Try
    End Sub

    ''' <summary>
    ''' Runs all three checks and shows a warning for each failure, not just the first. Returns True
    ''' when any check fails. If both date and requisitioner are blank, the later Focus call wins
    ''' and leaves the cursor in the requisitioner box.
    ''' </summary>
    Function validateIssueReceipt() As Boolean
        Try
            Dim blnError As Boolean = False
            If txtDate.Value = "" Then
                RunScript("ShowError('Warning','Issue/Receipt Date cannot be blank');")
                txtDate.Focus()
                blnError = True
            End If
            If txtHRHOD.Value = "" Then
                RunScript("ShowError('Warning','HR/HOD(Requisitioner) name cannot be blank');")
                txtHRHOD.Focus()
                blnError = True
            End If
            If rptItemSelection.Items.Count <= 0 Then
                RunScript("ShowError('Warning','Cannot be proceed since items not included');")
                blnError = True
            End If

            Return blnError
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Function

    ''' <summary>
    ''' Runs for each data item as it is bound, skipping header and footer. An item whose hidRemove
    ''' holds 1 is hidden but stays in Items, so cmdSave_Click still sends it.
    ''' </summary>
    Protected Sub rptItemSelection_ItemDataBound(sender As Object, e As RepeaterItemEventArgs) Handles rptItemSelection.ItemDataBound

        If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            If CType(e.Item.FindControl("hidRemove"), HtmlInputHidden).Value = 1 Then
                e.Item.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Putting the header row in TableHeader makes the GridView render it inside a thead element
    ''' rather than in the body.
    ''' </summary>
    Protected Sub grdList_RowDataBound(sender As Object, e As GridViewRowEventArgs) Handles grdList.RowDataBound
        Try
            If e.Row.RowType = DataControlRowType.Header Then
                e.Row.TableSection = TableRowSection.TableHeader

            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
End Class
