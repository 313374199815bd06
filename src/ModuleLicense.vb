Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Text

Module ModuleLicense
    ''' <summary>
    ''' Win32 error codes checked after a failed KernelIoControl call.
    ''' </summary>
    Const ERROR_NOT_SUPPORTED As Integer = 50
    Const ERROR_INSUFFICIENT_BUFFER As Integer = 122
    ''' <summary>
    ''' Declares the CoreDll kernel I/O control call. SetLastError lets GetDeviceID read the failure
    ''' code with Marshal.GetLastWin32Error.
    ''' </summary>
    <DllImport("CoreDll.dll", EntryPoint:="KernelIoControl", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Public Function KernelIoControl(ByVal dwIoControlCode As Integer, ByVal lpInBuf As IntPtr, ByVal nInBufSize As Integer, ByVal lpOutBuf() As Byte, ByVal nOutBufSize As Integer, ByRef lpBytesReturned As Integer) As Boolean
    End Function

    Dim METHOD_BUFFERED As Integer = 0
    Dim FILE_ANY_ACCESS As Integer = 0
    Dim FILE_DEVICE_HAL As Integer = &H101
    ''' <summary>
    ''' Packs the device type, access and function fields the way CTL_CODE does; with the zero
    ''' fields here the value is &amp;H1010054.
    ''' </summary>
    Dim IOCTL_HAL_GET_DEVICEID As Integer = _
        ((FILE_DEVICE_HAL * &H10000) Or ((FILE_ANY_ACCESS * &H4000) Or &H54 Or METHOD_BUFFERED))

    ''' <summary>
    ''' Returns two byte runs from the output buffer as hex text joined by a dash, each byte written
    ''' as two uppercase digits: bytes 0A FF, then 01, give 0AFF-01. Throws NotSupportedException
    ''' when the call is not supported and Win32Exception on any other error.
    ''' </summary>
    Function GetDeviceID() As String
        Dim bGotDeviceID As Boolean = False
        Dim pBuff() As Byte
        Dim nBytesReturned As Integer
        Dim nBuffSize As Integer
        Dim ErrorCode As Integer
        Dim dwPreset As Integer
        Dim dwOffset As Integer = 0
        Dim dwPlatOffset As Integer
        Dim dwSize As Integer = 0
        Dim strDevId As StringBuilder
        Dim i As Integer
        ' ReDim pBuff(50) gives 51 bytes, and that length goes into the first four bytes before
        ' the first call.
        ReDim pBuff(50)     'initialize array
        bGotDeviceID = False
        nBuffSize = pBuff.Length
        BitConverter.GetBytes(nBuffSize).CopyTo(pBuff, 0)   'copy size value into buffer.
        nBytesReturned = 0
        While bGotDeviceID = False
            If KernelIoControl(IOCTL_HAL_GET_DEVICEID, IntPtr.Zero, 0, pBuff, nBuffSize, nBytesReturned) = True Then     'call API to get the information
                bGotDeviceID = True
            Else
                ErrorCode = Marshal.GetLastWin32Error()
                Select Case ErrorCode
                    Case ERROR_NOT_SUPPORTED
                        Throw New NotSupportedException("IOCTL_HAL_GET_DEVICEID is not supported on this device", _
                                                        New Win32Exception(ErrorCode))
                    Case ERROR_INSUFFICIENT_BUFFER
                        ' On a short buffer the needed size is read from the first four bytes. The
                        ' buffer is regrown to that size plus one byte, the size is written back,
                        ' and the loop retries.
                        nBuffSize = BitConverter.ToInt32(pBuff, 0)
                        ReDim pBuff(nBuffSize)
                        BitConverter.GetBytes(nBuffSize).CopyTo(pBuff, 0)
                    Case Else
                        Throw New Win32Exception(ErrorCode, "Unexpected error")
                End Select
            End If
        End While
        'get the bits from the array we need. the offset of the device's unique ID is at pBuff(4)
        'the size of the unique ID is pBuff(8).  The other two values
        'at 12 and 16 are the offset and the length of the platform data.
        Try
            ' Each header read is wrapped on its own, so the message names the step and buffer
            ' size that failed before the same exception is rethrown.
            dwPreset = BitConverter.ToInt32(pBuff, 4)
        Catch exp As IndexOutOfRangeException
            MessageBox.Show("step1 nBuffSize=" & Str(nBuffSize) & " " & exp.Message)
            Throw
        End Try

        Try 'the number of bytes for the buffer is greater than what's in the buffer!
            dwOffset = BitConverter.ToInt32(pBuff, 8)
        Catch exp As IndexOutOfRangeException
            MessageBox.Show("step2 nBuffSize=" & Str(nBuffSize) & " " & exp.Message)
            Throw
        End Try

        Try
            dwPlatOffset = BitConverter.ToInt32(pBuff, 12)
        Catch exp As IndexOutOfRangeException
            MessageBox.Show("step3 nBuffSize=" & Str(nBuffSize) & " " & exp.Message)
            Throw
        End Try

        Try
            dwSize = BitConverter.ToInt32(pBuff, 16)
        Catch exp As IndexOutOfRangeException
            MessageBox.Show("step4 nBuffSize=" & Str(nBuffSize) & " " & exp.Message)
            Throw
        End Try

        strDevId = New StringBuilder
        'append the string of preset to the stringBuilder
        Try
            ' Bytes are read straight from pBuff, so a start or count past its end raises
            ' IndexOutOfRangeException, which is reported with the failing index.
            For i = dwPreset To (dwPreset + dwOffset - 1)
                strDevId.Append(String.Format("{0:X2}", pBuff(i)))   'append hexadecimal representation of byte array element
            Next
        Catch exp As IndexOutOfRangeException
            MessageBox.Show("step5 " & Str(i) & " nBuffSize=" & Str(nBuffSize) & " " & exp.Message)
            Throw
        End Try

        strDevId.Append("-")    'add a dash

        'append the string of offset to the stringBuilder
        Try
            For i = dwPlatOffset To dwPlatOffset + dwSize - 1
                strDevId.Append(String.Format("{0:X2}", pBuff(i)))
            Next
        Catch exp As IndexOutOfRangeException
            MessageBox.Show("step6 " & Str(i) & " nBuffSize=" & Str(nBuffSize) & " " & exp.Message)
            Throw
        End Try
        Return strDevId.ToString
    End Function

    'Routine to initialie the LicenseData Table
    Dim DataTable(255) As Int64
    ''' <summary>
    ''' Fills the 256-entry table with a reflected CRC-style step. Each round shifts the value right
    ''' one bit, keeps its low 31 bits, and XORs in ProductID when the bit shifted out was 1.
    ''' CheckLicense reads this table, so this must run first. On Error Resume Next moves past any
    ''' failing statement.
    ''' </summary>
    Public Sub InitLicense(ByVal ProductID As Int64)
        On Error Resume Next
        'Initialize table for Encrypt/Decrypt License
        Dim i As Integer, j As Integer
        Dim l As Int64, k As Int64
        For i = 0 To 255
            k = i
            For j = 0 To 7

                ' Clearing bit 0 before \ 2 makes the integer division an exact one-bit shift,
                ' even for negative values.
                l = k And (-2&)
                l = l \ 2
                l = l And CLng(&H7FFFFFFF)
                If (k And 1) Then
                    k = l Xor ProductID
                Else
                    k = l
                End If
            Next
            DataTable(i) = k
        Next
    End Sub

    'Routine to genarate LicenseCode
    Function CheckLicense(ByVal Item As String, ByVal lProductID As Int64) As String
        ' Runs each character of Item, with dashes removed, through DataTable, using lProductID as
        ' the running value. Its low byte XOR the character code picks an entry, and its upper 24
        ' bits, shifted down, are XORed with that entry. The final value is inverted, made
        ' positive and written in hex, and a 7-digit result gets a leading 0. lProductID is ByVal,
        ' so the caller's value is unchanged.
        On Error Resume Next
        'check the input licensing code
        Dim bCh As Byte
        Dim result As String
        Dim ch As Integer
        Item = Item.Replace("-", "")
        For ch = 1 To Len(Item)
            bCh = Asc(Mid(Item, ch, 1))
            Dim lTmp As Int64
            lTmp = lProductID And (-256&)
            lTmp = lTmp \ 256
            lTmp = lTmp And &HFFFFFF      ' 24 bit shift

            Dim nIndex As Int64
            nIndex = lProductID And (255&)  '8 bit mask
            nIndex = nIndex Xor bCh

            Dim TmpData As Int64
            TmpData = DataTable(nIndex)

            lProductID = lTmp Xor TmpData
        Next
        result = Hex$(Math.Abs(lProductID Xor (-1&)))
        If (result.Length = 7) Then
            result = "0" & result
        End If

        CheckLicense = result
    End Function


    ''' <summary>
    ''' Reads the default value of RegKey under the current user's hive, returning the text "Doesn't
    ''' exist!" when the key is absent. The local LicenseCode hides the module-level field, which
    ''' stays unchanged.
    ''' </summary>
    Public Function ReadLicenseCode() As String
        Dim software As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
        ' Open the sub key CymeNia\Fengshui\RegCode.
        Dim Key As Microsoft.Win32.RegistryKey = software.OpenSubKey(RegKey, False)
        Dim LicenseCode As String
        If Not (Key Is Nothing) Then
            LicenseCode = Key.GetValue("").ToString
            Key.Close()
        Else
            LicenseCode = "Doesn't exist!"
        End If
        software.Close()
        Return LicenseCode
    End Function

    ''' <summary>
    ''' Creates RegKey under the current user's hive when it is missing, reopens it for writing and
    ''' stores LicenseCode as its default value.
    ''' </summary>
    Public Sub WriteLicenseCode(ByVal LicenseCode As String)
        Dim software As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
        Dim Key As Microsoft.Win32.RegistryKey = software.OpenSubKey(RegKey, True)
        If (Key Is Nothing) Then
            software.CreateSubKey(RegKey)
            Key = software.OpenSubKey(RegKey, True)
        End If
        Key.SetValue("", LicenseCode)
        Key.Close()
        software.Close()
    End Sub

End Module
'end of module ModuleLicense ===============================================
