Imports System.Management
Module modRegestration


    Function GetDriveSerialNumber() As String
        Dim fs
        Dim drv
        Dim sSerial As Integer
        fs = CreateObject("Scripting.FileSystemObject")
        drv = fs.GetDrive(fs.GetDriveName(Application.StartupPath))
        With drv
            If .IsReady Then
                sSerial = .SerialNumber
            Else
                sSerial = -1
            End If
        End With
        Return (sSerial.ToString("X2"))
    End Function

    Function SystemMotherBoardSerialNumber() As String
        Dim result As String = ""
        Dim mbs As ManagementClass
        Dim mbsList As ManagementObjectCollection

        mbs = New ManagementClass("Win32_BaseBoard")
        mbsList = mbs.GetInstances()

        If mbsList.Count > 0 Then
            Dim mbo As Object = mbsList.Cast(Of Object)().ElementAtOrDefault(0)
            result = mbo("SerialNumber")
            If result.Length > 0 Then result = result.Substring(2)
        End If

        Return result
    End Function

    Public Function Encrypt(plainText As String) As String
        Dim passPhrase As String = "yourPassPhrase"        ' can be any string
        Dim saltValue As String = "mySaltValue"        ' can be any string
        Dim hashAlgorithm As String = "SHA1"             ' can be "MD5"
        Dim passwordIterations As Integer = 2                  ' can be any number
        Dim initVector As String = "@1B2c3D4e5F6g7H8" ' must be 16 bytes
        Dim keySize As Integer = 256                ' can be 192 or 128

        Dim initVectorBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(initVector)
        Dim saltValueBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(saltValue)

        Dim plainTextBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(plainText)

        Dim password As New System.Security.Cryptography.PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

        Dim keyBytes As Byte() = password.GetBytes(keySize \ 8)

        Dim rijndaelManaged As New System.Security.Cryptography.RijndaelManaged With {.Mode = System.Security.Cryptography.CipherMode.CBC}

        Dim encryptor As System.Security.Cryptography.ICryptoTransform = rijndaelManaged.CreateEncryptor(keyBytes, initVectorBytes)

        Dim memoryStream As New IO.MemoryStream

        Dim cryptoStream As New System.Security.Cryptography.CryptoStream(memoryStream, encryptor, System.Security.Cryptography.CryptoStreamMode.Write)

        cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)
        cryptoStream.FlushFinalBlock()

        Dim cipherTextBytes As Byte() = memoryStream.ToArray()

        memoryStream.Close()
        cryptoStream.Close()

        Dim cipherText As String = Convert.ToBase64String(cipherTextBytes)

        Return cipherText
    End Function
End Module
