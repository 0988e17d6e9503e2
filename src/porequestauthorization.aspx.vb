' Code-behind for a page that lists indents awaiting purchase-order request authorization for the
' store counter held in session, and saves the rows a user ticks. On first load, Page_Load copies
' the quantity and rate decimal settings into hidden fields and calls rptbind, which fills the
' repeater and registers the client paging and height scripts. Button1 only rebinds. Button2 walks
' the repeater items, builds one DTO per ticked row from its hidden fields, and passes the list to
' SavePORequestAuthorization, rebinding on success. Feedback goes back to the browser as client
' scripts queued through GenFunction.RunScript, and exceptions are logged with the method name and
' raw URL.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Public Class PharmacyStore_PORequestAuthorization
    Inherits System.Web.UI.Page

    Protected WithEvents Head1 As HtmlHead
    Protected WithEvents divLoadMessage As UpdateProgress
    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents rptPOAuthorisation As Repeater
    Protected WithEvents divContent As HtmlGenericControl
    Protected WithEvents divMain As HtmlGenericControl
    Protected WithEvents Button1 As Button
    Protected WithEvents Button2 As Button
    ''' <summary>
    ''' Holds the hospital's quantity decimal setting (HON_DECIMAL) for the client script. It is
    ''' filled only on the first load and carried across postbacks by the form post.
    ''' </summary>
    Protected WithEvents hdnQtyDecimal As HtmlInputHidden
    ''' <summary>
    ''' Holds HON_INVENTORYDECIMAL for the client script. It is set alongside hdnQtyDecimal from the
    ''' first settings row.
    ''' </summary>
    Protected WithEvents hidrateDecimal As HtmlInputHidden
    Protected WithEvents UpdatePanel1 As UpdatePanel
    Protected WithEvents form1 As HtmlForm

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim objGenScript As New GenFunction
        objGenScript.CheckSession()

        Try
            If Not IsPostBack Then
                objGenScript.CheckSession()

                Dim objpharma As New Cylaza.Mediware.CAS.Domain.PharmacyStoreBLL
                ' Only row 0 of the settings table is read. If the table is empty, both hidden
                ' fields stay empty and the page still binds.
                Dim dtDecimal As DataTable = objpharma.GetInventorySettingsForHospital()
                If dtDecimal.Rows.Count > 0 Then
                    hdnQtyDecimal.Value = dtDecimal.Rows(0).Item("HON_DECIMAL")
                    hidrateDecimal.Value = dtDecimal.Rows(0)("HON_INVENTORYDECIMAL")

                End If
                rptbind()
            End If
            ' This runs on every load, postbacks included, so the client page height is
            ' recalculated after each round trip.
            objGenScript.RunScript(Me, "setpageheight();", True)
        Catch ex As Exception
            Dim objErrScript As New GenFunction
            objErrScript.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            objErrScript.RunScript(Me, "setpageheight();", True)

        End Try
    End Sub

    Protected Sub rptPOAuthorisation_ItemDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.RepeaterItemEventArgs) Handles rptPOAuthorisation.ItemDataBound
        Dim objGenScript As New GenFunction
        Try
            If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            End If

        Catch ex As Exception
            objGenScript.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            objGenScript.RunScript(Me, "setpageheight();", True)

        End Try
    End Sub

    ''' <summary>
    ''' This method has no Try. A failure while reading the counter's indents is logged by the
    ''' handlers of Page_Load and Button2, but not when Button1 calls it.
    ''' </summary>
    Sub rptbind()
        Dim objInventoryDataBLL As New Cylaza.Mediware.CAS.Domain.PharmacyStoreBLL
        ' If the session has no StoreCounter entry, CStr(Nothing) yields Nothing, and that is
        ' passed to the BLL as the counter code.
        Dim countercode As String = CStr(Session("StoreCounter"))
        Dim dtindentdetails As DataTable = objInventoryDataBLL.GetIndentForPORequestAuthorization(countercode)

        rptPOAuthorisation.DataSource = dtindentdetails
        rptPOAuthorisation.DataBind()

        ' The fixed key "getscript" means the paging and height script is registered once per
        ' request, even if rptbind runs twice.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), "getscript", "setPageNation();setpageheight();", True)
    End Sub

    Protected Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        rptbind()
    End Sub

    Protected Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            Dim objGenScript As New GenFunction
            Dim objInventoryDataBLL As New Cylaza.Mediware.CAS.Domain.PharmacyStoreBLL
            Dim objauthorisationcollection As New List(Of Cylaza.Mediware.CAS.Core.PORequestAuthorizationDto)
            Dim val As Boolean
            With rptPOAuthorisation
                Dim objIndentBll As New Cylaza.Mediware.CAS.Domain.IndentPreparationBLL
                Dim dtsupply As DataTable = objIndentBll.GetSupplier("", "", "", "")

                For i As Integer = 0 To rptPOAuthorisation.Items.Count - 1
                    Dim objorder As New Cylaza.Mediware.CAS.Core.PORequestAuthorizationDto
                    ' CType throws if a row lacks a closechk control, and the Catch block then
                    ' reports the generic authorization error.
                    If CType(.Items(i).FindControl("closechk"), HtmlInputCheckBox).Checked = True Then

                        ' The check uses Or rather than OrElse, so both controls are read. A row
                        ' is rejected when either the hidden authority value or the visible
                        ' authority text trims to empty.
                        If CType(.Items(i).FindControl("authorityhidden"), HtmlInputHidden).Value.Trim().Length <= 0 Or CType(.Items(i).FindControl("authoritytxt"), HtmlInputText).Value.Trim().Length <= 0 Then
                            objGenScript.RunScript(Me, "ShowError('Warning','Authority cannot be blank ');setPageNation();", True)
                            objGenScript.RunScript(Me, "setpageheight();", True)
                            CType(.Items(i).FindControl("authoritytxt"), HtmlInputText).Focus()
                            ' Leaving here discards the whole batch. For example, if rows 0 and 2
                            ' are ticked and row 2 has no authority, nothing is saved, including
                            ' the valid row 0.
                            Exit Sub
                        End If
                        ' The DTO fields are copied as raw hidden-field strings. Any conversion
                        ' happens inside the DTO's property types or the BLL.
                        objorder.INC_SLNO = CType(.Items(i).FindControl("incslno"), HtmlInputHidden).Value
                        objorder.ITN_SLNO = CType(.Items(i).FindControl("itnslno"), HtmlInputHidden).Value
                        objorder.IT_CODE = CType(.Items(i).FindControl("itcodehidden"), HtmlInputHidden).Value
                        objorder.DA_CODE_LV2 = CType(.Items(i).FindControl("hdnDaCodeLv2"), HtmlInputHidden).Value

                        objGenScript.RunScript(Me, "setpageheight();", True)

                        objauthorisationcollection.Add(objorder)

                    End If
                Next
            End With
            If objauthorisationcollection.Count <= 0 Then
                ' The script focuses the first row's checkbox through the client id the repeater
                ' generates for item 0.
                objGenScript.RunScript(Me, "ShowError('Warning','Select any row ...');setPageNation();$('#rptPOAuthorisation_closechk_0').focus();setpageheight();", False)
                Exit Sub
            Else
                ' The list holds only ticked rows that passed the authority check.
                val = objInventoryDataBLL.SavePORequestAuthorization(objauthorisationcollection)
                If val = True Then
                    objGenScript.RunScript(Me, "ShowError('Success','Selected Indent(s) Authorised...');setPageNation();setpageheight();", False)
                    ' Rebinding after a successful save reloads the grid from the BLL, so the list
                    ' reflects the saved authorizations.
                    rptbind()
                Else
                    objGenScript.RunScript(Me, "ShowError('Error','Selected Indent(s) Cannot be Authorised...');setPageNation();setpageheight();", False)
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' A new GenFunction is created here because the instance declared inside Try is not in
            ' scope within Catch.
            Dim objGenScript As New GenFunction
            objGenScript.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            objGenScript.RunScript(Me, "ShowError('Error','Selected Indent(s) Cannot be Authorised...');setPageNation();setpageheight();", True)
        End Try
    End Sub

End Class
