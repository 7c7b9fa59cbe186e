Option Compare Text

Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class frmSMSConfig
    Dim el As New ErrorLogger
    Dim passwordResult As String

    Private Sub frmSMSConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = My.Settings.ColorSetting
        lblSMSID.Text = ""
        txtPassword.Text = ""
        txtSenderName.Text = ""
        txtUserName.Text = ""
        GetSMSDetails()
        ' The hidden label holds the stored user name, so an empty label means no rows were found
        ' and the button switches to insert mode.
        If lblSMSID.Text = "" Then
            btnUpdate.Text = "Save"
        End If
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Try
            Dim strSQL As String
            ' The button text is the only mode flag. Option Compare Text makes these comparisons
            ' ignore case.
            If btnUpdate.Text = "Update" Then
                strSQL = "UPDATE SystemValue SET ValueData =" & General.DBText(txtSenderName.Text) & " WHERE ValueName=" & General.DBText("SMSSenderName")
                General.ExecuteSQL(strSQL)
                strSQL = "UPDATE SystemValue SET ValueData =" & General.DBText(txtUserName.Text) & " WHERE ValueName=" & General.DBText("SMSUserName")
                General.ExecuteSQL(strSQL)
                ' The password is stored as Base64 ciphertext. Decrypt must be able to read back
                ' whatever is written here.
                strSQL = "UPDATE SystemValue SET ValueData =" & General.DBText(Encrypt(txtPassword.Text)) & " WHERE ValueName=" & General.DBText("SMSPassword")
                General.ExecuteSQL(strSQL)
                MsgBox("SMS Configuration Information is updated", MsgBoxStyle.Information, "ElneTec")
                Me.Close()
            End If
            ' This is checked after the update branch. Update never changes the text, so at most
            ' one branch runs per click.
            If btnUpdate.Text = "Save" Then
                strSQL = "INSERT INTO SystemValue (ValueName,ValueData) VALUES (" & General.DBText("SMSSenderName") & "," & General.DBText(txtSenderName.Text) & ")"
                General.ExecuteSQLReturn(strSQL)
                strSQL = "INSERT INTO SystemValue (ValueName,ValueData) VALUES (" & General.DBText("SMSUserName") & "," & General.DBText(txtUserName.Text) & ")"
                General.ExecuteSQLReturn(strSQL)
                strSQL = "INSERT INTO SystemValue (ValueName,ValueData) VALUES (" & General.DBText("SMSPassword") & "," & General.DBText(Encrypt(txtPassword.Text)) & ")"
                General.ExecuteSQLReturn(strSQL)
                ' The button is reset because the rows now exist. Another Save would insert
                ' duplicates.
                btnUpdate.Text = "Update"
                MsgBox("SMS Configuration Information added", MsgBoxStyle.Information, "ElneTec")
                Me.Close()
            End If


        Catch ex As Exception
            ' A failure part way leaves earlier statements applied and the window open. It is
            ' logged locally and also emailed.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stackTrace = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stackTrace)
        End Try

    End Sub
    Private Sub GetSMSDetails()
        Dim SQL1, SQL2, SQL3, SMSUserName, SMSPassword, SMSSenderName As String
        Dim dR As SqlDataReader = Nothing
        Try
            SMSUserName = "SMSUserName"
            SMSPassword = "SMSPassword"
            SMSSenderName = "SMSSenderName"

            SQL1 = "SELECT ValueData FROM SystemValue WHERE UPPER(ValueName) = " & General.DBText(SMSUserName)
            SQL2 = "SELECT ValueData FROM SystemValue WHERE UPPER(ValueName) = " & General.DBText(SMSPassword)
            SQL3 = "SELECT ValueData FROM SystemValue WHERE UPPER(ValueName) = " & General.DBText(SMSSenderName)

            Dim passwordResult As String
            ' This runs the same query as the next line. Its only job is to mark whether a row
            ' exists.
            lblSMSID.Text = General.DBGetText(General.ExecuteSQLReturn(SQL1))
            txtUserName.Text = General.DBGetText(General.ExecuteSQLReturn(SQL1))

            passwordResult = General.ExecuteSQLReturn(SQL2)

            ' An empty result leaves the password box blank instead of passing an empty string to
            ' Decrypt.
            If passwordResult <> String.Empty Then
                txtPassword.Text = Decrypt(General.DBGetText(passwordResult))
            End If

            txtSenderName.Text = General.DBGetText(General.ExecuteSQLReturn(SQL3))

        Catch ex As Exception
            ' On failure, fields filled before the error keep their values. The rest stay blank,
            ' which can put the form into Save mode.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stackTrace = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stackTrace)
            If dR IsNot Nothing Then
                dR.Close()
                dR = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Every value here must match Decrypt exactly. Changing any of them makes already stored
    ''' passwords undecryptable.
    ''' </summary>
    Function Encrypt(ByVal plainText As String) As String
        Dim passPhrase As String = "mySMSvalue"        ' can be any string
        Dim saltValue As String = "mySaltValue"        ' can be any string
        Dim hashAlgorithm As String = "SHA1"             ' can be "MD5"
        Dim passwordIterations As Integer = 2                  ' can be any number
        ' This gives 16 ASCII bytes, which matches the 128-bit block size of RijndaelManaged.
        Dim initVector As String = "@1B2c3D4e5F6g7H8" ' must be 16 bytes
        Dim keySize As Integer = 256               ' can be 192 or 128

        ' Convert strings defining encryption key characteristics.
        Dim initVectorBytes As Byte() = Encoding.ASCII.GetBytes(initVector)
        ' The same salt and iteration count always give the same key, so no key needs to be
        ' stored.
        Dim saltValueBytes As Byte() = Encoding.ASCII.GetBytes(saltValue)

        ' Convert our plaintext into a byte array.
        Dim plainTextBytes As Byte() = Encoding.UTF8.GetBytes(plainText)

        ' First, we must create a password, from which the key will be 
        ' derived. This password will be generated from the specified 
        ' passphrase and salt value. The password will be created using
        ' the specified hash algorithm. Password creation can be done in
        ' several iterations.
        Dim password As PasswordDeriveBytes = New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        Dim keyBytes As Byte() = password.GetBytes(keySize \ 8)

        ' Create uninitialized Rijndael encryption object.
        Dim symmetricKey As RijndaelManaged = New RijndaelManaged()

        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricKey.Mode = CipherMode.CBC

        ' Generate encryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        Dim encryptor As ICryptoTransform = symmetricKey.CreateEncryptor(keyBytes, initVectorBytes)

        ' Define memory stream which will be used to hold encrypted data.
        Dim memoryStream As MemoryStream = New MemoryStream()

        ' Define cryptographic stream (always use Write mode for encryption).
        Dim cryptoStream As CryptoStream = New CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write)

        ' Start encrypting.
        cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)

        ' Finish encrypting.
        cryptoStream.FlushFinalBlock()

        ' Convert our encrypted data from a memory stream into a byte array.
        Dim cipherTextBytes As Byte() = memoryStream.ToArray()

        ' Close both streams.
        memoryStream.Close()
        ' The bytes were already copied by ToArray after FlushFinalBlock, so the final padded
        ' block is included before the streams close.
        cryptoStream.Close()


        ' Convert encrypted data into a base64-encoded string.
        Dim cipherText As String = Convert.ToBase64String(cipherTextBytes)

        ' Return encrypted string.
        Return cipherText
    End Function

    ''' <summary>
    ''' Input must be Base64 text produced by Encrypt. Anything else throws from FromBase64String or
    ''' from the decryptor.
    ''' </summary>
    Public Function Decrypt(ByVal cipherText As String) As String
        Dim passPhrase As String = "mySMSvalue"        ' can be any string
        Dim saltValue As String = "mySaltValue"        ' can be any string
        Dim hashAlgorithm As String = "SHA1"             ' can be "MD5"
        Dim passwordIterations As Integer = 2                  ' can be any number
        ' This must match Encrypt byte for byte, or the first block decrypts wrongly.
        Dim initVector As String = "@1B2c3D4e5F6g7H8" ' must be 16 bytes
        Dim keySize As Integer = 256               ' can be 192 or 128

        ' Convert strings defining encryption key characteristics.
        Dim initVectorBytes As Byte() = Encoding.ASCII.GetBytes(initVector)
        ' The key is derived as 256 \ 8 = 32 bytes. For example, a 5-character ASCII password pads
        ' to one 16-byte block, stored as 24 Base64 characters.
        Dim saltValueBytes As Byte() = Encoding.ASCII.GetBytes(saltValue)

        ' Convert our ciphertext into a byte array.
        Dim cipherTextBytes As Byte() = Convert.FromBase64String(cipherText)

        ' First, we must create a password, from which the key will be 
        ' derived. This password will be generated from the specified 
        ' passphrase and salt value. The password will be created using
        ' the specified hash algorithm. Password creation can be done in
        ' several iterations.
        Dim password As PasswordDeriveBytes = New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        Dim keyBytes As Byte() = password.GetBytes(keySize \ 8)

        ' Create uninitialized Rijndael encryption object.
        Dim symmetricKey As RijndaelManaged = New RijndaelManaged()

        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricKey.Mode = CipherMode.CBC

        ' Generate decryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        Dim decryptor As ICryptoTransform = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)

        ' Define memory stream which will be used to hold encrypted data.
        Dim memoryStream As MemoryStream = New MemoryStream(cipherTextBytes)

        ' Define cryptographic stream (always use Read mode for decryption).
        Dim cryptoStream As CryptoStream = New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)

        ' Since at this point we don't know what the size of decrypted data
        ' will be, allocate the buffer long enough to hold ciphertext;
        ' plaintext is never longer than ciphertext.
        Dim plainTextBytes As Byte() = New Byte(cipherTextBytes.Length - 1) {}

        ' Start decrypting.
        Dim decryptedByteCount As Integer = cryptoStream.Read(plainTextBytes, 0, plainTextBytes.Length)

        ' Close both streams.
        memoryStream.Close()
        ' Only decryptedByteCount bytes are meaningful. The rest of the buffer stays zero and is
        ' excluded by the GetString call below.
        cryptoStream.Close()

        ' Convert decrypted data into a string. 
        ' Let us assume that the original plaintext string was UTF8-encoded.
        Dim plainText As String = Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)

        ' Return decrypted string.
        Return plainText
    End Function
End Class
