' A Windows form that rebuilds and displays a license key code whenever the licensee name, the
' serial number or one of six feature check boxes changes. Every wired handler just calls
' GenNewKey, which reads the current control values and recomputes from scratch, so the order of
' events never matters. GenNewKey packs the checked features into a bit mask and passes it with
' the trimmed texts to GenKeyString, then through HexStrToBinStr, Base32Enc and FormatKeyCode. The
' check button opens a separate registration form.
Option Compare Text
Option Strict Off
Option Explicit On

Imports Microsoft.Win32

Friend Class frmGenerateKey
	Inherits System.Windows.Forms.Form
	
	' private data
	Private Const MyProductName As String = "KeyCodeDemoV1"
	
	''' <summary>
	''' Regenerating on both enter and leave keeps the shown key in step with the name field.
	''' </summary>
	Private Sub UserName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UserName.Enter
		Call GenNewKey()
	End Sub
	
	Private Sub UserName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UserName.Leave
		Call GenNewKey()
	End Sub
	
	
	Private Sub ProdName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProdName.Leave
		Call GenNewKey()
	End Sub
	
	
	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStudents.CheckStateChanged
		Call GenNewKey()
	End Sub
	
	Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAcademics.CheckStateChanged
		Call GenNewKey()
	End Sub
	
	Private Sub Check3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call GenNewKey()
	End Sub
	
	Private Sub Check4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call GenNewKey()
	End Sub
	
	Private Sub Check5_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStaff.CheckStateChanged
		Call GenNewKey()
	End Sub
	
	Private Sub Check6_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkInventory.CheckStateChanged
		Call GenNewKey()
	End Sub
	
	Private Sub Check7_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call GenNewKey()
	End Sub
	
	Private Sub Check8_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call GenNewKey()
	End Sub
	
	Private Sub Check9_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkLibrary.CheckStateChanged
		Call GenNewKey()
	End Sub
	
	Private Sub Check10_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAccounts.CheckStateChanged
		Call GenNewKey()
	End Sub
	
	Private Sub Check11_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call GenNewKey()
	End Sub
	
	Private Sub Check12_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call GenNewKey()
	End Sub
	
	Private Sub Check13_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call GenNewKey()
	End Sub
	
	Private Sub Check14_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call GenNewKey()
	End Sub
	
	Private Sub Check15_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call GenNewKey()
	End Sub
	
	Private Sub Check16_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call GenNewKey()
	End Sub
	
	Private Sub GenNewKey()
		Dim KeyCodeInt As Integer
        ' Declared as Object and used late-bound, which Option Strict Off allows.
        Dim BinString, HashString, ProdString, KeyString As Object
		
		KeyCodeInt = 0
		' Each checked box sets its own bit, so Students plus Library gives 1 Or 16 = 17, and no
		' boxes gives 0. Any nonzero CheckState, including Indeterminate, counts as set.
		If chkStudents.CheckState Then KeyCodeInt = KeyCodeInt Or 1
		If chkAcademics.CheckState Then KeyCodeInt = KeyCodeInt Or 2
		If chkStaff.CheckState Then KeyCodeInt = KeyCodeInt Or 4
		If chkInventory.CheckState Then KeyCodeInt = KeyCodeInt Or 8
		If chkLibrary.CheckState Then KeyCodeInt = KeyCodeInt Or 16
		If chkAccounts.CheckState Then KeyCodeInt = KeyCodeInt Or 32
		
		' Trimming means leading or trailing spaces never change the key.
		KeyString = Trim(UserName.Text)
		ProdString = Trim(ProdName.Text)
		
		' display new key if licensee or serial number is provided
		If KeyString <> "" Or ProdString <> "" Then
			
			' Serial and constant are joined into one argument, so serial "123" is sent as
			' "123KeyCodeDemoV1" and an empty serial sends the constant alone.
			HashString = GenKeyString(KeyString, ProdString & MyProductName, KeyCodeInt)
			BinString = HexStrToBinStr(HashString)
			Me.KeyCode.Text = FormatKeyCode(Base32Enc(BinString), 4)
		Else
            ' Reached only when both fields are blank after trimming, so input of spaces alone
            ' counts as empty.
            Me.KeyCode.Text = "Please Enter Licensee and/or Serial Number"
        End If
    End Sub
	
	Private Sub BtnChk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnChk.Click
		
		' A new instance is made on every click, so repeated clicks open separate forms.
		Dim RegisterForm As New frmRegisterKey()
		RegisterForm.Show()
		
	End Sub
End Class
