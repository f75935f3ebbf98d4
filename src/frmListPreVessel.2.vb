Imports System.Data.SqlClient

Partial Public Class frmListPreVessel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once the form has closed, so the text boxes and menu checks read here hold the last
    ''' values the user left. Each key is the form name plus the control name. The code that
    ''' restores the view must look up exactly the same string, because a key spelled differently is
    ''' a separate setting.
    ''' </summary>
    Private Sub frmListPreVessel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'save các thiết lập vào file init 
        objUserSetting.SetCParm("frmListPreVessel.txtPreVesselCode", txtPreVesselCode.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtPreVesselName", TxtPreVesselName.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtNATIONALITY", txtNATIONALITY.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtPreVoyage", txtPreVoyage.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtCallSign", txtCallSign.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtTELEX", txtTELEX.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtBUILD", txtBUILD.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtClass", txtClass.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtEmail", txtEMAIL.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtMOBILE", txtMOBILE.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtEMAIL", txtEMAIL.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtPUMP_CAPACITY", txtPUMP_CAPACITY.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtGRT", txtGRT.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtNRT", txtNRT.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtSDWT", txtSDWT.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtLOA", txtLOA.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtDRAFT", txtDRAFT.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtTEL", txtBM.Text)
        objUserSetting.GetCParm("frmListPreVessel.txtFax", txtFax.Text)


        ' Each display menu item's Checked state records whether its column is shown. One key per
        ' item keeps the columns independent of each other, so a new column needs its own key
        ' here.
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayAPPROVE", smnuDisplayAPPROVE.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayBM", smnuDisplayBM.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayBUILD", smnuDisplayBUILD.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayCALL_SIGN", smnuDisplayCALL_SIGN.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayCLASS", smnuDisplayCLASS.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayDRAFT", smnuDisplayDRAFT.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayEMAIL", smnuDisplayEMAIL.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayFAX", smnuDisplayFAX.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayGRT", smnuDisplayGRT.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayLOA", smnuDisplayLOA.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayMOBIL", smnuDisplayMOBIL.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayNATIONALITY", smnuDisplayNATIONALITY.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayNRT", smnuDisplayNRT.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayPRE_VESSEL", smnuDisplayPRE_VESSEL.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayPRE_VESSEL_CODE.", smnuDisplayPRE_VESSEL_CODE.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayPRE_VOYAGE", smnuDisplayPRE_VOYAGE.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayPUMP_CAPACITY", smnuDisplayPUMP_CAPACITY.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplaySDWT", smnuDisplaySDWT.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayTEL", smnuDisplayTEL.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayTELEX", smnuDisplayTELEX.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayUPDATETIME", smnuDisplayUPDATETIME.Checked)
        objUserSetting.SetBParm("frmListPreVessel.smnuDisplayUSERID", smnuDisplayUSERID.Checked)
    End Sub

End Class
