' Captures the form's filter inputs and column-display menu choices when it closes and hands each
' one to objUserSetting under a key prefixed with the form name. Text box contents go through
' SetCParm as strings, and the checked state of each display menu item goes through SetBParm as a
' Boolean. The key strings are the only link to any code that reads these values back, so renaming
' a key breaks a reader that still uses the old string.
Imports System.Data.SqlClient

Partial Public Class frmListPreVessel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on FormClosed, after the user has finished with the form but before its controls are
    ''' disposed, so each control's Text and Checked values are still readable here; each call
    ''' passes the current value through with no checks.
    ''' </summary>
    Private Sub frmListPreVessel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'save các thiết lập vào file init 
        objUserSetting.SetCParm("frmListPreVessel.txtPreVesselCode", txtPreVesselCode.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtPreVesselName", TxtPreVesselName.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtNATIONALITY", txtNATIONALITY.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtPreVoyage", txtPreVoyage.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtCallSign", txtCallSign.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtTELEX", txtTELEX.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtBUILD", txtBUILD.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtClass", txtClass.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtEmail", txtEMAIL.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtMOBILE", txtMOBILE.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtEMAIL", txtEMAIL.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtPUMP_CAPACITY", txtPUMP_CAPACITY.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtGRT", txtGRT.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtNRT", txtNRT.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtSDWT", txtSDWT.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtLOA", txtLOA.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtDRAFT", txtDRAFT.Text)
        ' The key named for TEL stores the text of txtBM, so restoring code must pair this key
        ' with txtBM.
        objUserSetting.SetCParm("frmListPreVessel.txtTEL", txtBM.Text)
        objUserSetting.SetCParm("frmListPreVessel.txtFax", txtFax.Text)


        ' One Boolean per column toggle records which columns were switched on when the form
        ' closed.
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
        ' This key ends with a period, so a reader must use the same exact string, period
        ' included.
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
