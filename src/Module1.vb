Imports System.Security.Cryptography
Imports System.IO

Module Module1
    Public strFileToEncrypt As String
    Public strFileToDecrypt As String
    Public strOutputEncrypt As String
    Public strOutputDecrypt As String
    Public fsInput As FileStream
    Public fsOutput As FileStream

    Private Enum CryptoAction
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum

    Public Function CreateKey(ByVal strPassword As String) As Byte()
        'Convert strPassword to an array and store in chrData.
        Dim chrData() As Char = strPassword.ToCharArray
        'Use intLength to get strPassword size.
        Dim intLength As Integer = chrData.GetUpperBound(0)
        'Declare bytDataToHash and make it the same size as chrData.
        Dim bytDataToHash(intLength) As Byte
        'Use For Next to convert and store chrData into bytDataToHash.
        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next
        'Setup our hash algorithm.
        Dim SHA512 As New SHA512Managed
        'Hash is then stored in this byte() to be returned by the function.
        Dim bytResult() As Byte = SHA512.ComputeHash(bytDataToHash)
        'Declare ByteArrayToReturn() and make it 32 in length.
        'Rijndael algorithm requires 32 key length.
        Dim bytReturn(31) As Byte
        For i As Integer = 0 To 31
            bytReturn(i) = bytResult(i)
        Next
        'Return key to caller.
        Return bytReturn

    End Function

    Public Function CreateIV(ByVal strPassword As String) As Byte()
        'Convert strPassword to an array and store in chrData.
        Dim chrData() As Char = strPassword.ToCharArray
        'Use intLength to get strPassword size.
        Dim intLength As Integer = chrData.GetUpperBound(0)
        'Declare bytDataToHash and make it the same size as chrData.
        Dim bytDataToHash(intLength) As Byte
        'Use For Next to convert and store chrData into bytDataToHash.
        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next
        'Setup our hash algorithm.
        Dim SHA512 As New SHA512Managed
        'Hash is then stored in this byte() to be returned by the function.
        Dim bytResult() As Byte = SHA512.ComputeHash(bytDataToHash)
        'Declare ByteArrayToReturn() and make it 16 in length.
        'Rijndael algorithm requires 16 IV length.
        Dim bytReturn(15) As Byte
        For i As Integer = 32 To 47
            bytReturn(i - 32) = bytResult(i)
        Next
        'Return IV to caller.
        Return bytReturn
    End Function


    Private Sub EncryptOrDecryptFile(ByVal strInputFile As String, ByVal strOutputFile As String, _
ByVal bytKey() As Byte, ByVal bytIV() As Byte, _
ByVal Direction As CryptoAction)

        Try
            fsInput = New FileStream(strInputFile, FileMode.Open, FileAccess.Read)
            fsOutput = New FileStream(strOutputFile, FileMode.OpenOrCreate, FileAccess.Write)
            fsOutput.SetLength(0) 'make sure fsOutput is empty

            Dim bytBuffer(4096) As Byte 'stores a block of bytes to be written to the output file
            Dim lngBytesProcessed As Long = 0 'stores the number of bytes processed so far
            Dim lngFileLength As Long = fsInput.Length 'Total length of the input file
            Dim intBytesInCurrentBlock As Integer 'current bytes being processed
            Dim csCryptoStream As CryptoStream

            'Use RijndaelManaged to Encrypt or Decrypt
            Dim Rijndael As New RijndaelManaged

            'Determine the direction of the CryptoStream
            Select Case Direction
                Case CryptoAction.ActionEncrypt
                    csCryptoStream = New CryptoStream(fsOutput, _
                       Rijndael.CreateEncryptor(bytKey, bytIV), _
                          CryptoStreamMode.Write)
                Case CryptoAction.ActionDecrypt
                    csCryptoStream = New CryptoStream(fsOutput, _
                       Rijndael.CreateDecryptor(bytKey, bytIV), _
                          CryptoStreamMode.Write)
            End Select

            'Read from the input file, then encrypt and write to the output file.
            While lngBytesProcessed < lngFileLength
                intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
                csCryptoStream.Write(bytBuffer, 0, intBytesInCurrentBlock)
                lngBytesProcessed = lngBytesProcessed + intBytesInCurrentBlock
            End While


            csCryptoStream.Close()
            fsInput.Close()
            fsOutput.Close()

        Catch When Err.Number = 53 'if file not found
        Catch ex As Exception
            ' On the first call a stream that failed to open is still Nothing.
            If fsInput IsNot Nothing Then fsInput.Close()
            If fsOutput IsNot Nothing Then fsOutput.Close()
            If Direction = CryptoAction.ActionDecrypt Then
                DeleteErrorFile()
                MsgBox("Паролата за този запис е въведена грешно!", MsgBoxStyle.Exclamation, Title:="Сейф за Пароли")
            Else
                DeleteErrorFile()
                MsgBox("Грешка!", MsgBoxStyle.Exclamation, Title:="Сейф за пароли")
            End If
        End Try
    End Sub

    Public Function Encryp() As Integer
        strFileToEncrypt = "C:\PassSave\Temp\" & Module2.GetNameOpen
        strOutputEncrypt = "C:\PassSave\" & Module2.GetNameOpen

        Dim bytEncryptionKey() As Byte = CreateKey(Module2.GetPassOpen)
        Dim bytIV() As Byte = CreateIV(Module2.GetPassOpen)

        EncryptOrDecryptFile(strFileToEncrypt, strOutputEncrypt, bytEncryptionKey, bytIV, CryptoAction.ActionEncrypt)
    End Function

    Public Function Encryp2() As Integer
        strFileToEncrypt = "C:\PassSave\Temp\" & Module2.GetNameOpen
        strOutputEncrypt = "C:\PassSave\" & Module2.GetNameOpen

        Dim bytEncryptionKey() As Byte = CreateKey(Module2.GetPassOpen)
        Dim bytIV() As Byte = CreateIV(Module2.GetPassOpen)

        EncryptOrDecryptFile(strFileToEncrypt, strOutputEncrypt, bytEncryptionKey, bytIV, CryptoAction.ActionEncrypt)
    End Function


    Public Function Decryp() As Integer
        strFileToDecrypt = "C:\PassSave\" & Module2.GetNameOpen
        strOutputDecrypt = "C:\PassSave\Temp\" & Module2.GetNameOpen

        Dim bytEncryptionKey() As Byte = CreateKey(FormLogin.txtPassLogin.Text)
        Dim bytIV() As Byte = CreateIV(FormLogin.txtPassLogin.Text)


        EncryptOrDecryptFile(strFileToDecrypt, strOutputDecrypt, bytEncryptionKey, bytIV, CryptoAction.ActionDecrypt)
    End Function

    Public Function DeleteErrorFile() As Integer
        On Error Resume Next
        Dim fstr As New StreamWriter("C:\PassSave\Temp\" & Module2.GetNameOpen)
        fstr.WriteLine("putka")
        fstr.Close()
        FormLogin.txtPassLogin.Text = ""
        If IO.File.Exists("C:\PassSave\Temp\" & Module2.GetNameOpen) = True Then
            My.Computer.FileSystem.DeleteFile("C:\PassSave\Temp\" & Module2.GetNameOpen)

        End If
    End Function
End Module
