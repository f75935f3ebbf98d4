Partial Public Class frmService
    ''' <summary>
    ''' Clears the rate entry boxes before a new rate is typed or the rates of a service are shown.
    ''' </summary>
    Public Sub empty()
        txtPOL.Text = ""
        txtPOD.Text = ""
        cbounit.Text = ""
        txtShippinglines.Text = ""
        cboAgency.Text = ""
        txt20gp.Text = "" : txt40gp.Text = "" : txt40hc.Text = "" : txt45hc.Text = ""
        txt20rf.Text = "" : txt40rf.Text = "" : txt40rh.Text = ""
        txt20ot.Text = "" : Txt40ot.Text = "" : txt20fr.Text = "" : txt40fr.Text = ""
        txtcbm.Text = "" : txta45.Text = "" : txtMin.Text = ""
        txtd45.Text = "" : txtd100.Text = "" : txtd250.Text = "" : txtd300.Text = ""
        txtd500.Text = "" : txtd1000.Text = ""
        TextBox1.Text = ""
    End Sub
End Class
