' Reads the processor ID through WMI and turns it into a registration code. The WMI root object
' and each class's instance list are cached in module fields. GetSerial reduces the ID to a
' checksum in sum and cpu_sum. Stat and Stat2 then run the same formula on that checksum, so
' GetSerial must run before the formula is evaluated. Stat saves a matching code typed into Form2
' to a hidden file, and Stat2 shows Form2 whenever the saved value differs from the computed one.
Imports System.IO
Module Module4
Public CPU As String
Public serial As String
Public cpu_sum As String
Public Reg2 As Double
Public sum As Long = 0
Public readf As Double


#Region "WMI Helper Functions"
    Private m_mainWmi As Object
    ''' <summary>
    ''' Connects to WMI once and reuses the object. A failed connection returns Nothing and is not
    ''' cached, so the next call tries again.
    ''' </summary>
    Private Function GetMainWMIObject() As Object
        On Error GoTo Fail
        If m_mainWmi Is Nothing Then
            m_mainWmi = GetObject("WinMgmts:")
        End If
        Return m_mainWmi
Fail:
        Return Nothing
    End Function

    Public Function WmiIsAvailable() As Boolean
        Return (GetMainWMIObject() IsNot Nothing)
    End Function

#End Region

#Region "Gather WMI data"
    ''' <summary>
    ''' Returns the property of the first instance only, trimmed. An error or an empty list falls
    ''' through to Fail, where trimming the unassigned result gives an empty string.
    ''' </summary>
    Public Function GetWmiDeviceSingleValue(ByVal WmiClass As String, ByVal WmiProperty As String) As String
        On Error GoTo Fail
        Dim device As Object
        For Each device In GetWmiDeviceList(WmiClass)
            GetWmiDeviceSingleValue = CallByName(device, WmiProperty, CallType.Get)
            Exit For
        Next device
Fail:
        GetWmiDeviceSingleValue = Trim(GetWmiDeviceSingleValue)
    End Function

    Private m_deviceLists As Collection
    Public Function GetWmiDeviceList(ByVal WmiClass As String) As Object
        Dim enumDevs As Object

        If m_deviceLists Is Nothing Then
            m_deviceLists = New Collection
        End If

        On Error GoTo Fail
        ' Looking up a missing key in a Collection raises an error, so a cache miss jumps to Fail,
        ' which queries WMI. Nothing results are not cached.
        GetWmiDeviceList = m_deviceLists(WmiClass)
        Exit Function
Fail:
        enumDevs = GetWmiDeviceListInternal(WmiClass)
        If (enumDevs IsNot Nothing) Then
            m_deviceLists.Add(enumDevs, WmiClass)
        End If
        GetWmiDeviceList = enumDevs
    End Function

    Private Function GetWmiDeviceListInternal(ByVal WmiClass As String) As Object
        On Error GoTo Fail
        GetWmiDeviceListInternal = GetMainWMIObject.Instancesof(WmiClass)
        Exit Function
Fail:
        GetWmiDeviceListInternal = Nothing
    End Function
#End Region

#Region "Registration process - part 1"
Public Function GetSerial() As Integer
        CPU = GetWmiDeviceSingleValue("Win32_Processor", "ProcessorID")
        cpu_sum = ""
        sum = 0
        Dim m As Integer = 1
        ' Each step adds the running sum to itself plus weight times position, so the total
        ' roughly doubles per character. For "A1": 'A' gives 0+(0+12*1)=12, then '1' gives
        ' 12+(12+11*22)=266. Characters outside 0-9 and A-F leave sum unchanged but still advance
        ' m.
        For Each c As Char In CPU
            Select Case c.ToString.ToUpper()
                Case "A" : sum += (sum + (10 + 2) * (m * 1))
                Case "B" : sum += (sum + (10 + 4) * (m * 2))
                Case "C" : sum += (sum + (10 + 2) * (m * 3))
                Case "D" : sum += (sum + (10 + 3) * (m * 1))
                Case "E" : sum += (sum + (10 + 5) * (m * 1))
                Case "F" : sum += (sum + (10 + 7) * (m * 6))
                Case "1" : sum += (sum + (10 + 1) * (m * 11))
                Case "2" : sum += (sum + (10 + 2) * (m * 10))
                Case "3" : sum += (sum + (10 + 3) * (m * 9))
                Case "4" : sum += (sum + (10 + 4) * (m * 7))
                Case "5" : sum += (sum + (10 + 5) * (m * 7))
                Case "6" : sum += (sum + (10 + 6) * (m * 7))
                Case "7" : sum += (sum + (10 + 7) * (m * 7))
                Case "8" : sum += (sum + (10 + 8) * (m * 10))
                Case "9" : sum += (sum + (10 + 9) * (m * 13))
                Case "0" : sum += (sum + (19 + 10) * (m * 11))

            End Select
            m = m + 1
        Next
        cpu_sum = sum
    End Function
#End Region

#Region "Registration process - part 2"
Public Function Stat() As Integer
    On Error Resume Next
    GetSerial()
        Dim serialf As String
        serialf = cpu_sum
        ' This Reg2 is a local string, so the module field is set only by Stat2. For cpu_sum 266:
        ' 70756+0.08+16625 = 87381.08, and \ 1 reduces it to 87381.
        Dim Reg2 As String = ((serialf * serialf) + (22 / serialf) + (125 * (serialf / 2))) \ 1
        If Form2.TextBox2.Text = Reg2 Then
            Dim wrt As New StreamWriter("C:\Copywriter_data\Temp\reg.dat")
            wrt.WriteLine(Reg2)
            wrt.Close()
            Dim f As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo("C:\Copywriter_data\Temp\reg.dat")
            ' Sets the Hidden attribute on top of the file's existing attributes.
            f.Attributes = f.Attributes Or IO.FileAttributes.Hidden
            MsgBox("Copywriter беше регистриран успешно!", MsgBoxStyle.Information, "Copywriter")
            Form2.Close()
        Else
            MsgBox("Грешен активационен код!", MsgBoxStyle.Exclamation, "Copywriter")
        End If
End Function
#End Region

#Region "Check registration"
Public Function Stat2() As Integer
    On Error Resume Next
    If File.Exists("C:\Copywriter_data\Temp\reg.dat") Then
        Dim rdr As New StreamReader("C:\Copywriter_data\Temp\reg.dat")
        Dim regf As String = File.ReadAllLines("C:\Copywriter_data\Temp\reg.dat")(0)
        readf = rdr.ReadToEnd
        rdr.Close()
    End If
    GetSerial()
    Dim serialf As String
    serialf = cpu_sum
    Reg2 = ((serialf * serialf) + (22 / serialf) + (125 * (serialf / 2))) \ 1
    ' A failed ID read leaves cpu_sum as "0", which is one character long, so no dialog is shown
    ' in that case.
    If cpu_sum.Length > 1 Then
        If readf - Reg2 <> 0 Then
            Form2.ShowDialog()
        End If
    End If
End Function
#End Region

End Module
