Partial Public Class frmInbound
    ''' <summary>Lists the picture files (dalnorel_hinh) of the current inbound bill.</summary>
    Public Sub QueryHinhanh(Optional ByVal location As Integer = 0)
        Try
            dgdHinh.DataSource = ReadParams("Select path as [File_path] from dalnorel_hinh where blob_id = @p0", mInboundID)
            Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdHinh)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Lists the picture rows (hinhid, blob_id, path) of the current inbound bill for editing.</summary>
    Public Sub Querythemhinh(Optional ByVal location As Integer = 0)
        Try
            dgdThemhinh.DataSource = ReadParams("Select hinhid,blob_id,path From dalnorel_hinh Where blob_id = @p0", mInboundID)
            Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdThemhinh)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Lists the containers of the current inbound bill (containerrepair.inboundid).</summary>
    Public Sub QueryContainer(Optional ByVal location As Integer = 0)
        Try
            oTblEquip = ReadParams("Select inboundid,containerno,containertype,type,seal,sokien,sokg,sokhoi From containerrepair Where inboundid = @p0", mInboundID)
            dgdContainers.DataSource = oTblEquip
            Me.Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgdContainers)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message, ""))
        End Try
    End Sub

    ''' <summary>Lists the Debit lines (inboundfreight) of the current inbound bill, as QueryCredit does the Credit ones.</summary>
    Public Sub Querydebit(Optional ByVal location As Integer = 0)
        Try
            oTblEquip = ReadParams("Select inboundid,inboundfreightid,customerid,itemid,company,charge_code as item,currency,containertype,unitprice, " & _
                "pricetruocthue,pricenotaxvnd, taxprice, pricethue, price, note, quantity, paycheck, os, ngay, ngayhoadon, tigia " & _
                " , userupdate,dateupdate,inboundfreight.approve From inboundfreight" & _
                " left join customer on inboundfreight.customerid=customer.customer_id  " & _
                "left join charge on inboundfreight.itemid=charge.charge_id " & _
                "Where inboundid = @p0 and debitcredit='Debit'", mInboundID)
            dgddebitGrid.DataSource = oTblEquip
            Me.Cursor = Cursors.Default
            InsertAutoNumberToGrid(dgddebitGrid)
        Catch ex As Exception
            MsgBox(msgErr(Me, ex.Message))
        End Try
    End Sub

    ''' <summary>Loads the bill list (MakeQueryShipper) into dgdHBL and selects the first row.</summary>
    Sub QueryShipper(Optional ByVal argCriteria As String = "", Optional ByVal index As Integer = 1, Optional ByVal location As Integer = 0)
        Try
            Me.dgdHBL.DataSource = ReadDataSet(MakeQueryShipper(argCriteria, index)).Tables(0)
            vitri = 0
            If Me.dgdHBL.Rows.Count > 0 Then Me.dgdHBL.Rows(vitri).Selected = True
            InsertAutoNumberToGrid(dgdHBL)
        Catch ex As Exception
            General.DisplayMessage(True, ex.Message, , MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>Cancel of the container entry: locks the entry boxes and returns to Normal.</summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        Me.txtContainerNo.Enabled = False
        Me.txtType.Enabled = False
        Me.txttype_.Enabled = False
        Me.txtSeal.Enabled = False
        Me.txtsoKien.Enabled = False
        Me.txtsoKg.Enabled = False
        Me.txtCBM.Enabled = False
        mStatusContainer = "Normal"
        Me.Button49.Enabled = False
    End Sub
End Class
