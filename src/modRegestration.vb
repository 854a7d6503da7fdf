Imports System.Management
''' <summary>
''' Reads two machine identifiers as strings: the volume serial of the drive the program starts
''' from, and the motherboard serial from WMI.
''' </summary>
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
        ' Formats as hex with at least two digits: 10 gives "0A". A drive that is not ready gives
        ' -1, which prints as "FFFFFFFF".
        Return (sSerial.ToString("X2"))
    End Function

    Function SystemMotherBoardSerialNumber() As String
        Dim result As String = ""
        Dim mbs As ManagementClass
        Dim mbsList As ManagementObjectCollection

        ' Where the machine gives no board serial (Mono has no Win32_BaseBoard), there is none to show.
        Try
            mbs = New ManagementClass("Win32_BaseBoard")
            mbsList = mbs.GetInstances()

            ' Only the first board instance is used, and the first two characters of its serial
            ' are dropped.
            If mbsList.Count > 0 Then
                Dim mbo As Object = mbsList.Cast(Of Object)().ElementAtOrDefault(0)
                result = mbo("SerialNumber")
                If result.Length > 0 Then result = result.Substring(2)
            End If
        Catch ex As Exception
        End Try

        Return result
    End Function
End Module
