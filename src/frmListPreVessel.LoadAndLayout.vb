Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmListPreVessel
   Inherits System.Windows.Forms.Form

#Region "Form Methods"
   Private Sub frmListPreVessel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      On Error GoTo ErrorHandler

      mStatus = "Normal"
      blnUpdated = False
      mPreVesselId = "{00000000-0000-0000-0000-000000000000}"
      Me.Cursor = Cursors.WaitCursor

      'Set up the Find combo controls:
      fraUpdate.Visible = False

      Dim objItem As New PDSAListItemString
      objItem.Value = IIf(gLang = "E", "CODE", "CODE")
      cboFind.Items.Add(objItem)
      objItem = New PDSAListItemString
      objItem.Value = IIf(gLang = "E", "NAME", "NAME")
      cboFind.Items.Add(objItem)
      objItem = New PDSAListItemString
      objItem.Value = IIf(gLang = "E", "VOYAGE", "VOYAGE")
      cboFind.Items.Add(objItem)
      objItem = New PDSAListItemString
      objItem.Value = IIf(gLang = "E", "NATIONALITY", "NATIONALITY")
      cboFind.Items.Add(objItem)

      cboFind.Text = objUserSetting.GetCParm("frmListPreVessel.cboFind", "NAME")
      mFilter = objUserSetting.GetCParm("frmListPreVessel.mFilter")

      txtPreVesselCode.Text = objUserSetting.GetCParm("frmListPreVessel.txtPreVesselCode")
      TxtPreVesselName.Text = objUserSetting.GetCParm("frmListPreVessel.txtPreVesselName")
      txtNATIONALITY.Text = objUserSetting.GetCParm("frmListPreVessel.txtNATIONALITY")
      txtPreVoyage.Text = objUserSetting.GetCParm("frmListPreVessel.txtPreVoyage")
      txtCallSign.Text = objUserSetting.GetCParm("frmListPreVessel.txtCallSign")
      txtTELEX.Text = objUserSetting.GetCParm("frmListPreVessel.txtTELEX")

      txtBUILD.Text = objUserSetting.GetCParm("frmListPreVessel.txtBUILD")
      txtClass.Text = objUserSetting.GetCParm("frmListPreVessel.txtClass")

      txtEMAIL.Text = objUserSetting.GetCParm("frmListPreVessel.txtEmail")

      txtMOBILE.Text = objUserSetting.GetCParm("frmListPreVessel.txtMOBILE")
      txtEMAIL.Text = objUserSetting.GetCParm("frmListPreVessel.txtEMAIL")
      txtPUMP_CAPACITY.Text = objUserSetting.GetCParm("frmListPreVessel.txtPUMP_CAPACITY")
      txtGRT.Text = objUserSetting.GetCParm("frmListPreVessel.txtGRT")
      txtNRT.Text = objUserSetting.GetCParm("frmListPreVessel.txtNRT")
      txtSDWT.Text = objUserSetting.GetCParm("frmListPreVessel.txtSDWT")
      txtLOA.Text = objUserSetting.GetCParm("frmListPreVessel.txtLOA")
      txtDRAFT.Text = objUserSetting.GetCParm("frmListPreVessel.txtDRAFT")
      txtBM.Text = objUserSetting.GetCParm("frmListPreVessel.txtTEL")
      txtFax.Text = objUserSetting.GetCParm("frmListPreVessel.txtFax")

      If txtPreVessel.Text <> "" Then
         QueryPreVessel("AND NAME LIKE '" & MakeFilter(txtPreVessel.Text, " ") & "' " & mFilter, 1, 15)
      Else
         QueryPreVessel(mFilter, 1, 15)
      End If

      If gOptCurProfile <> "CALTEZA_IOB" Then
         objProfile.Profile(gOptCurProfile, Me.Name, "Get")
      End If


      'Set the menu checked flags
      smnuDisplayPRE_VESSEL_CODE.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayPRE_VESSEL_CODE")
      smnuDisplayPRE_VESSEL.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayPRE_VESSEL")
      smnuDisplayPRE_VOYAGE.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayPRE_VOYAGE")
      smnuDisplayNATIONALITY.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayNATIONALITY")
      smnuDisplayCALL_SIGN.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayCALL_SIGN")

      smnuDisplayBUILD.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayBUILD")
      smnuDisplayCLASS.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayCLASS")
      smnuDisplayPUMP_CAPACITY.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayPUMP_CAPACITY")
      smnuDisplaySDWT.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplaySDWT")
      smnuDisplayGRT.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayGRT")
      smnuDisplayNRT.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayNRT")
      smnuDisplayLOA.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayLOA")
      smnuDisplayBM.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayBM")
      smnuDisplayDRAFT.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayDRAFT")
      smnuDisplayTEL.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayTEL")
      smnuDisplayFAX.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayFAX")
      smnuDisplayTELEX.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayTELEX")
      smnuDisplayMOBIL.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayMOBIL")
      smnuDisplayEMAIL.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayEMAIL")
      smnuDisplayAPPROVE.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayAPPROVE")
      smnuDisplayUSERID.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayUserId")
      smnuDisplayUPDATETIME.Checked = objUserSetting.GetBParm("frmListPreVessel.smnuDisplayUpdateTime")
      UpdateFrame()

      Me.Height = CShort(ctrFrmMain.Height * 0.9)
      Me.Width = CShort(ctrFrmMain.Width * 0.85)
      SetWidth()

      Me.Cursor = Cursors.Default
      Exit Sub

ErrorHandler:
      Me.Cursor = Cursors.Default
      MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
   End Sub

   Private Sub ReFormat()
      On Error GoTo ErrorHandler

      If WindowState = FormWindowState.Minimized Then Exit Sub

      Dim intRezH As Integer

      intRezH = IIf(CheckRez(0800, 0600), 0, 50)
      Me.Top = frmMain.MainMenu1.Height + frmMain.ToolStrip1.Height + 18
      Me.Left = 0

      Me.Height = frmMain.Height - 10 - Me.Top
      Me.Width = frmMain.Width - 8

      dgdPreVessel.Width = Me.Width - 20
      If Me.Width > 610 Then
         dgdPreVessel.Height = (Me.Height - 60) _
            - IIf(fraUpdate.Visible = True, fraUpdate.Height + 35, 40)
      Else
         dgdPreVessel.Height = (Me.Height - 110) _
            - IIf(fraUpdate.Visible = True, fraUpdate.Height + 5, 40)
      End If

      fraUpdate.Width = Me.Width - 30
      fraUpdate.Top = dgdPreVessel.Height + dgdPreVessel.Top

      cmdCancel.Left = fraUpdate.Width - cmdCancel.Width - 10
      cmdOK.Left = cmdCancel.Left - cmdOK.Width - 10

      txtPreVessel.Width = Me.Width - 297
      cmdFind.Left = txtPreVessel.Left + txtPreVessel.Width + 10

      Exit Sub
ErrorHandler:
      MsgBox(msgErr(Me, Err.Description, ""), MsgBoxStyle.OkOnly)
   End Sub

   Public Sub SetWidth()

      txtPreVessel.Width = Me.Width - 300

      TxtPreVesselName.Width = fraUpdate.Width - TxtPreVesselName.Left - lblprevoyage.Width - txtPreVoyage.Width - 120

      lblprevoyage.Left = TxtPreVesselName.Right + 10
      txtPreVoyage.Left = lblprevoyage.Right + 3

      txtNATIONALITY.Width = txtNATIONALITY.Right - txtNATIONALITY.Left

      lblCALLSIGN.Left = TxtPreVesselName.Right - txtCallSign.Width - 3 - lblCALLSIGN.Width
      txtCallSign.Left = TxtPreVesselName.Right - txtCallSign.Width
      txtCallSign.Width = txtCallSign.Right - txtCallSign.Left

      lblTELEX.Left = lblprevoyage.Left + lblprevoyage.Width - lblTELEX.Width
      txtTELEX.Left = txtPreVoyage.Left

      LBLCLASS.Left = lblCALLSIGN.Left + lblCALLSIGN.Width - LBLCLASS.Width
      txtClass.Left = txtCallSign.Left

      lblMOBILE.Left = lblTELEX.Left + lblTELEX.Width - lblMOBILE.Width
      txtMOBILE.Left = txtPreVoyage.Left

      LBLGRT.Left = lblCALLSIGN.Left + lblCALLSIGN.Width - LBLGRT.Width
      txtGRT.Left = txtClass.Left

      LBLEMAIL.Left = lblprevoyage.Left + lblprevoyage.Width - LBLEMAIL.Width
      txtEMAIL.Left = txtPreVoyage.Left

      lblTell.Left = lblprevoyage.Left + lblprevoyage.Width - lblTell.Width
      txtTell.Left = txtPreVoyage.Left

      LBLSDWT.Left = lblCALLSIGN.Left + lblCALLSIGN.Width - LBLSDWT.Width
      txtSDWT.Left = txtCallSign.Left

      lbldraft.Left = lblCALLSIGN.Left + lblCALLSIGN.Width - lbldraft.Width
      txtDRAFT.Left = txtCallSign.Left

      lblFAX.Left = lblprevoyage.Left + lblprevoyage.Width - lblFAX.Width
      txtFax.Left = txtPreVoyage.Left
   End Sub

#End Region
End Class
