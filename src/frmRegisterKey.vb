Friend Class frmRegisterKey
    Inherits System.Windows.Forms.Form
	
    'Product name setting
    Private Const MyProductName As String = "KeyCodeDemoV1"

        'Check validity of registration key here - return True if valid
    Private Function IsKeyValid(KeyCode As Object, ByRef UserName As Object, ByRef ProdName As String) As Boolean

        Dim bRet As Boolean
        Dim sLicBinary As String
        Dim sLicHex As String

        bRet = False

        'First, we must convert the license key from BASE32 to a
        'binary string.
        sLicBinary = StrFuncs.Base32Dec(StrFuncs.RemoveDashes(CStr(KeyCode)))

        'The KeyCode module only works with hex strings.  so convert
        'our binary string to hex
        sLicHex = StrFuncs.BinStrToHexStr(sLicBinary)

        ' The product string is the serial number followed by MyProductName, e.g. serial "123"
        ' gives "123KeyCodeDemoV1", so a key matches only one name and serial pair.
        bRet = Global.elneTec.KeyCode.ValidateKeyCode(sLicHex, UserName, ProdName & MyProductName)

        IsKeyValid = bRet

    End Function

    Private Function GetKeyFeat(KeyCode As Object, ByRef UserName As Object, ByRef ProdName As String) As Integer

        Dim bRet = False
        Dim sLicBinary As String
        Dim sLicHex As String

        'First, we must convert the license key from BASE32 to a
        'binary string.
        sLicBinary = StrFuncs.Base32Dec(StrFuncs.RemoveDashes(CStr(KeyCode)))

        ' Only a key that decodes to exactly 16 characters yields features; any other length
        ' returns 0, which hides every menu.
        If Len(sLicBinary) = 16 Then
            'The KeyCode module only works with hex strings.  so convert
            'our binary string to hex
            sLicHex = StrFuncs.BinStrToHexStr(sLicBinary)
            Return Global.elneTec.KeyCode.ExtractKeyFBits(sLicHex, UserName, ProdName & MyProductName)
        End If

    End Function
    Private Sub BtnReg_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles BtnReg.Click
        Dim sLName As String
        Dim sSerNo As String
        Dim sLKey As String
        Dim ChkVal As Object

        ' Trimmed so stray spaces in the boxes do not change the strings the key is checked
        ' against.
        sLName = Trim(UName.Text)
        sSerNo = Trim(SerNo.Text)
        sLKey = Trim(LKey.Text)

        If IsKeyValid(sLKey, sLName, sSerNo) Then
            ChkVal = GetKeyFeat(sLKey, sLName, sSerNo)
            Stat.Text = "Key Validated."
            Call DoCheckBoxes(ChkVal)
        Else
            ' False converts to 0 here, so a rejected key hides all six menus.
            Call DoCheckBoxes(False)
            Stat.Text = "Invalid Key.  Please try again!"
        End If
    End Sub

    ' Show the menus according to the key's feature bits
    Private Sub DoCheckBoxes(ByVal ChkVal As Integer)

        ' Each bit shows one menu; ChkVal = 5 (bits 1 and 4) shows only Account Setup and Staff.
        frmMainForm.mnuAccountSetup.Visible = (ChkVal And 1) <> 0
        frmMainForm.mnuStudent.Visible = (ChkVal And 2) / 2
        frmMainForm.mnuStaff.Visible = (ChkVal And 4) / 4
        frmMainForm.mnuLibrary.Visible = (ChkVal And 8) / 8
        frmMainForm.mnuBookshop.Visible = (ChkVal And 16) / 16
        frmMainForm.mnuAcademics.Visible = (ChkVal And 32) / 32

    End Sub

    Private Sub Form2_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load
        Stat.Text = "Enter Registration Information"
    End Sub
End Class
