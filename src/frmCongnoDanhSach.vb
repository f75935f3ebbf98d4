Option Strict Off
Option Explicit On
' Danh sách công nợ (debt list): the handling lines of Payment › Công nợ hàng xuất (handlingoutbound, by
' bl_id) or Công nợ hàng nhập (handlingInbound, by blib_id), one row per bill, agency and currency, that
' the customer owes the company (pricedebit) or the company owes the customer (pricecredit), unpaid or
' paid (thanhtoan). Its eight lists differ only by those three and by their detail views
' (frmViewChitiet*), which a row opens (double-click or "Xem chi tiết") through gBl_IdChitiet and
' gAgencyNameChitiet, listing the same lines as the row.
Partial Public MustInherit Class frmCongnoDanhSach
    Private ReadOnly mInbound, mCustomer, mPaid As Boolean
    ''' <summary>The detail views of USD and VND rows; a list shows only the currencies that have one.</summary>
    Private ReadOnly mViewUSD, mViewVND As Func(Of Form)

    Protected Sub New(ByVal inbound As Boolean, ByVal customer As Boolean, ByVal paid As Boolean, ByVal viewUSD As Func(Of Form), ByVal viewVND As Func(Of Form))
        InitializeComponent()
        mInbound = inbound
        mCustomer = customer
        mPaid = paid
        mViewUSD = viewUSD
        mViewVND = viewVND
    End Sub

    ''' <summary>Fills the list with the lines whose agency contains the text of txtAgency.</summary>
    Public Sub QueryCongno()
        Try
            Dim h As String = IIf(mInbound, "handlingInbound", "handlingoutbound")
            Dim strSQL As String
            If mInbound Then
                strSQL = "SELECT h.blib_id AS bl_id, MAX(b.blib_no) AS bl_no, "
            Else
                strSQL = "SELECT h.bl_id AS bl_id, MAX(ISNULL(b.bl_no, bh.blh_no)) AS bl_no, "
            End If
            strSQL &= "h.agencyname, h.currency, COUNT(*) AS lines, SUM(h.pricedebit) AS pricedebit, SUM(h.pricecredit) AS pricecredit FROM "
            If mInbound Then
                strSQL &= "handlingInbound h LEFT JOIN billofladingib b ON h.blib_id = b.blib_id "
            Else
                strSQL &= "(handlingoutbound h LEFT JOIN billoflading b ON h.bl_id = b.bl_id) LEFT JOIN billoflading_house bh ON h.bl_id = bh.blh_id "
            End If
            ' The same conditions as the detail views.
            strSQL &= "WHERE h.continued = 1 AND h.thanhtoan = " & IIf(mPaid, "1", "0") & _
                IIf(mCustomer, " AND h.pricedebit <> 0 AND h.pricecredit = 0", " AND h.pricedebit = 0 AND h.pricecredit <> 0")
            Dim currencies As New List(Of String)
            If mViewUSD IsNot Nothing Then currencies.Add("'USD'")
            If mViewVND IsNot Nothing Then currencies.Add("'VND'")
            strSQL &= " AND h.currency IN (" & String.Join(",", currencies) & ") AND h.agencyname LIKE @p0 " & _
                "GROUP BY " & IIf(mInbound, "h.blib_id", "h.bl_id") & ", h.agencyname, h.currency ORDER BY bl_no, h.agencyname"
            dgdCongno.DataSource = ReadParams(strSQL, "%" & txtAgency.Text.Trim & "%")
            dgdCongno.Columns("bl_id").Visible = False
            InsertAutoNumberToGrid(dgdCongno)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Shows the detail of debt line blId (gBl_IdChitiet) of agencyName (gAgencyNameChitiet), in VND or USD.</summary>
    Friend Sub ViewChitiet(ByVal blId As String, ByVal agencyName As String, ByVal vnd As Boolean)
        Dim view As Func(Of Form) = IIf(vnd, mViewVND, mViewUSD)
        If view Is Nothing Then Exit Sub
        gBl_IdChitiet = blId
        gAgencyNameChitiet = agencyName
        ' A view reads the globals when it loads, so one already open is closed and opened again.
        Dim f As Form = view()
        If f.Visible Then
            f.Close()
            f = view()
        End If
        ShowForm(f, FormShowConstants.Modeless, Me)
    End Sub

    Private Sub ViewRow(ByVal index As Integer)
        If index < 0 Or index >= dgdCongno.Rows.Count Then Exit Sub
        Dim r As DataGridViewRow = dgdCongno.Rows(index)
        ViewChitiet(r.Cells("bl_id").Value.ToString, r.Cells("agencyname").Value.ToString, UCase(r.Cells("currency").Value.ToString) = "VND")
    End Sub

    Private Sub frmCongnoDanhSach_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDefaultGrid(dgdCongno, mbkColor, mcbkColor, mcfrColor, msbkColor, msfrColor, mAlign, mFont)
        QueryCongno()
    End Sub

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        QueryCongno()
    End Sub

    Private Sub txtAgency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAgency.KeyDown
        If e.KeyCode = Keys.Enter Then QueryCongno()
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        If dgdCongno.CurrentRow IsNot Nothing Then ViewRow(dgdCongno.CurrentRow.Index)
    End Sub

    Private Sub dgdCongno_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdCongno.CellDoubleClick
        ViewRow(e.RowIndex)
    End Sub
End Class
