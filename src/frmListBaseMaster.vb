Option Strict Off
Option Explicit On
' List Bill Of Lading Master (Outbound > Bill of Lading > List Bill Of Lading Master): the master bills
' (BillOfLading) with the columns that Filter Base Master searches (its FilterList rows, TableId
' frmListBaseMaster). Search opens frmFilterBaseMaster and lists just the bills its condition (strQuery,
' "and ...") matches, as the other lists do with frmFilter; Refresh lists them again. The chosen bill's
' booking is BookingId, which the Debit/Credit Agent print reads (Bill of Lading > Debit/Credit Agent sets it
' from the bill it asks for); the prints also read the options chkHBL, chkPrepaid/chkCollect and txtTaxCode.
Public Class frmListBaseMaster
    Public BookingId As String
    Friend WithEvents chkHBL As New System.Windows.Forms.CheckBox
    Friend WithEvents chkPrepaid As New System.Windows.Forms.CheckBox With {.Text = "PREPAID"}
    Friend WithEvents chkCollect As New System.Windows.Forms.CheckBox With {.Text = "COLLECT"}
    Friend WithEvents txtTaxCode As New System.Windows.Forms.TextBox
    Private mFilter As String = ""
    Private Const strSelect As String = "SELECT BillOfLading.bl_id, BillOfLading.BL_NO, BillOfLading.agencyname, BillOfLading.ServiceContract, BillOfLading.Load_Date, " & _
        "BillOfLading.creativeDate, BillOfLading.creativeuser, BillOfLading.userid, BillOfLading.ContainerOutBoundNotifyId FROM BillOfLading WHERE BillOfLading.continued = 1 "

    Private Sub frmListBaseMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        QueryList()
    End Sub

    Private Sub QueryList()
        On Error GoTo ErrHandler
        dgdList.DataSource = ReadTable(strSelect & mFilter & " ORDER BY BillOfLading.BL_NO")
        dgdList.Columns("bl_id").Visible = False
        dgdList.Columns("ContainerOutBoundNotifyId").Visible = False
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub smnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSearch.Click
        On Error GoTo ErrHandler
        ShowForm(frmFilterBaseMaster, FormShowConstants.Modal, Me)
        If frmFilterBaseMaster.strQuery <> "Cancel" Then
            mFilter = frmFilterBaseMaster.strQuery
            QueryList()
        End If
        Exit Sub
ErrHandler:
        MsgBox(msgErr(Me, Err.Description, ""))
    End Sub

    Private Sub smnuRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuRefresh.Click
        QueryList()
    End Sub

    Private Sub smnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuExit.Click
        Me.Close()
    End Sub

    Private Sub dgdList_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgdList.SelectionChanged
        If dgdList.CurrentRow IsNot Nothing Then BookingId = dgdList.CurrentRow.Cells("ContainerOutBoundNotifyId").Value.ToString
    End Sub
End Class
