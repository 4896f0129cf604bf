Imports System.IO
Imports System.Management
Imports System.Net


Namespace LicenseCore
''' <summary>
''' Derives machine identifiers from the network adapter and drive details, encodes day counts into
''' licence codes and decodes them again, and posts requests to the three configured servers.
''' </summary>
Public Class LicenseClient

    Private _RefID As String
    Private _AppCode As String
    Private _AppName As String
    Private _AppVersion As String

    Private _AppReleaseDate As String
    Private _MachineName As String
    Private _OnlineMachineID As String
    Private _OffLineMachineID As String
    Private _ExpDate As String
    Private _Hash1 As String
    Public PurchasedVersion As String
    Private strMacAddress As String
    Private strMachineID As String

    ''' <summary>
    ''' ValidateKey adds this to both the current and the expiry day counts; at zero it shifts
    ''' nothing.
    ''' </summary>
    Private Const cDayOffSet As Long = 0
    ' A code starts with its prefix and the seven digits of its day count.
    Private Const cNumOfDaysLimit As Integer = 11

    ' The licence servers are settings (App.config).
    Private _LicenseServer As String = Global.System.Configuration.ConfigurationManager.AppSettings("LicenseServer")
    Private _ReActivationServer As String = Global.System.Configuration.ConfigurationManager.AppSettings("ReActivationServer")
    Private _AutoCheckServer As String = Global.System.Configuration.ConfigurationManager.AppSettings("AutoCheckServer")

    ''' <summary>
    ''' AppCode is kept as text for the request bodies. The release date comes from the assembly
    ''' file's last-write time, not from AppCode.
    ''' </summary>
    Public Sub New(ByVal AppCode As Integer, ByVal AppName As String, ByVal AppVersion As String)

        _AppCode = CStr(AppCode)
        _AppName = AppName
        _AppVersion = AppVersion
        _AppReleaseDate = GetCodeReleaseDate(AppCode)

    End Sub
    ''' <summary>
    ''' Posts AppCode and Hash1 as a form body to LicenseServer and returns the response text. On
    ''' any exception it shows an error box and returns an empty string, so callers get "" for every
    ''' failure.
    ''' </summary>
    Public Async Function FetchRemoteTextAsync(ByVal Hash1 As String) As Task(Of String)

        Dim strData As String
        Dim strReturn As String
        strReturn = String.Empty
        Dim objRequest As Net.WebRequest
        Dim byteData() As Byte
        Dim dataStream As Stream
        Dim objResponse As WebResponse
        Dim objReader As StreamReader

        strData = "AppCode=" & _AppCode & "&Hash1=" & Hash1
        objRequest = WebRequest.Create(_LicenseServer)
        objRequest.ContentType = "application/x-www-urlencoded"
        objRequest.Method = "POST"

        byteData = System.Text.UTF8Encoding.UTF8.GetBytes(strData)
        Try
            objRequest.ContentLength = byteData.Length

            ' Only the request stream is awaited; GetResponse below blocks until the server
            ' answers.
            dataStream = Await objRequest.GetRequestStreamAsync
            dataStream.Write(byteData, 0, byteData.Length)
            dataStream.Close()
            objResponse = objRequest.GetResponse()
            objReader = New StreamReader(objResponse.GetResponseStream)
            strReturn = objReader.ReadToEnd()
            objReader.Close()
            objResponse.Close()

            Return strReturn

        Catch ex As Exception
            ' Only the second space-separated word of the exception message is shown.
            Dim messageSplit() As String = ex.Message.Split(New Char() {" "c})
            MessageBox.Show("Licensing Module Error  : " & messageSplit(1), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return strReturn
        End Try

    End Function
    ''' <summary>
    ''' Same exchange as FetchRemoteTextAsync but sent to ReActivationServer with AppCode alone, and
    ''' the full exception message is shown on failure.
    ''' </summary>
    Public Async Function FetchOnlineKeyAsync() As Task(Of String)

        Dim strData As String
        Dim strReturn As String
        strReturn = String.Empty
        Dim objRequest As Net.WebRequest
        Dim byteData() As Byte
        Dim dataStream As Stream
        Dim objResponse As WebResponse
        Dim objReader As StreamReader

        strData = "AppCode=" & _AppCode
        objRequest = WebRequest.Create(_ReActivationServer)
        objRequest.ContentType = "application/x-www-urlencoded"
        objRequest.Method = "POST"

        byteData = System.Text.UTF8Encoding.UTF8.GetBytes(strData)
        Try
            objRequest.ContentLength = byteData.Length

            dataStream = Await objRequest.GetRequestStreamAsync
            dataStream.Write(byteData, 0, byteData.Length)
            dataStream.Close()
            objResponse = objRequest.GetResponse()
            objReader = New StreamReader(objResponse.GetResponseStream)
            strReturn = objReader.ReadToEnd()
            objReader.Close()
            objResponse.Close()

            Return strReturn

        Catch ex As Exception
            MessageBox.Show("Licensing Module Error  : " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return strReturn
        End Try

    End Function
    ''' <summary>
    ''' Same exchange again, sent to AutoCheckServer.
    ''' </summary>
    Public Async Function FetchOfflineKeyAsync() As Task(Of String)


        Dim strData As String
        Dim strReturn As String
        strReturn = String.Empty
        Dim objRequest As Net.WebRequest
        Dim byteData() As Byte
        Dim dataStream As Stream
        Dim objResponse As WebResponse
        Dim objReader As StreamReader


        strData = "AppCode=" & _AppCode

        objRequest = WebRequest.Create(_AutoCheckServer)

        objRequest.ContentType = "application/x-www-urlencoded"
        objRequest.Method = "POST"

        byteData = System.Text.UTF8Encoding.UTF8.GetBytes(strData)
        Try
            objRequest.ContentLength = byteData.Length

            dataStream = Await objRequest.GetRequestStreamAsync
            dataStream.Write(byteData, 0, byteData.Length)
            dataStream.Close()
            objResponse = objRequest.GetResponse()
            objReader = New StreamReader(objResponse.GetResponseStream)
            strReturn = objReader.ReadToEnd()
            objReader.Close()
            objResponse.Close()

            Return strReturn

        Catch ex As Exception
            MessageBox.Show("Licensing Module Error  : " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return strReturn
        End Try
    End Function

    ''' <summary>
    ''' The first three letters of the machine name, uppercased, go into _MachineName, but the
    ''' returned ID is built only from GetMacMachineCode. The value is stored in MySpecial, so every
    ''' LicenseClient in the process sees the last one computed.
    ''' </summary>
    Public Function GetOnlineMachineId() As String
        Dim strMachine As String


        strMachine = GetMachineName()
        strMachine = UCase(Left(strMachine, 3))
        _MachineName = strMachine
        MySpecial._OnlineMachineID = GetMacMachineCode()

        Return UCase(Trim(MySpecial._OnlineMachineID))
    End Function

    ''' <summary>
    ''' Example: a drive code of "50010TFS" plus the prefix "ABC" gives "50010TFSABC".
    ''' </summary>
    Public Function GetOfflineMachineId() As String
        MySpecial._OffLineMachineID = GetDriveMachineCode()

        Return UCase(Trim(MySpecial._OffLineMachineID))

    End Function

    ''' <summary>
    ''' Returns the days the code's encoded day count lies ahead of "now", or -1 once that count
    ''' exceeds the expiry. Worked example: release offset 100 and today's offset 50 give lngNow
    ''' 150; a code decoding to 180 returns 30, and one decoding to 120 returns -30.
    ''' </summary>
    Public Function ValidateKey(ByVal AppCode As String, ByVal LicenseCode As String, ByVal AppReleaseDate As String, ByVal ExpDate As String) As Integer

        Dim lngNumDays As Long
        Dim lngCode As Long
        Dim lngDate1 As Long
        Dim lngDate2 As Long
        Dim lngExpDate As Long
        Dim lngNow As Long


        ' lngDate1 shifts both "now" and the expiry by the release date's offset, so codes are
        ' measured on the same shifted scale.
        lngDate1 = DateDiff(DateInterval.Day, CDate("1/1/2010"), CDate(AppReleaseDate))
        lngDate2 = DateDiff(DateInterval.Day, CDate("1/1/2010"), Date.Now())
        lngNow = lngDate2 + lngDate1 + cDayOffSet

        ' The expiry is counted from a different base date than "now" above, then shifted by the
        ' same release offset.
        lngDate2 = DateDiff(DateInterval.Day, CDate("1/1/2000"), CDate(ExpDate))
        lngExpDate = lngDate2 + lngDate1 + cDayOffSet


        lngCode = getNumberOfDays(LicenseCode)

        ' Both branches yield lngCode - lngNow.
        If lngCode > lngNow Then
            lngNumDays = lngCode - lngNow
        Else
            lngNumDays = -(lngNow - lngCode)
        End If

        ' Running past the expiry overrides any positive remainder, so callers see -1 for it.
        If lngCode > lngExpDate Then
            lngNumDays = -1
        End If


        ' The Long result is narrowed implicitly to the Integer return type.
        Return lngNumDays


    End Function

    ''' <summary>
    ''' Takes the two characters starting six from the end of the repeated drive text. In the
    ''' 22-character example under getDriveInfo this is "78".
    ''' </summary>
    Public Function GetMachineId() As String
        Dim strDrv As String
        Dim strLetter As String
        Dim strNum As String

        strDrv = "C"
        strLetter = getDriveInfo(strDrv)
        strNum = Mid(strLetter, Len(strLetter) - 5, 2)


        Return strNum
    End Function
    ''' <summary>
    ''' Walks every adapter configuration. An address is collected when the adapter is not
    ''' IP-enabled, or while MySpecial.strMac is still empty. After the first concatenation that
    ''' field is non-empty, so later IP-enabled adapters are skipped.
    ''' </summary>
    Private Function GetMacAddress() As String

        Dim colValue As New Collection
        MySpecial.strMac = Nothing

        For Each objMgmt As ManagementObject In New _
         ManagementClass("Win32_NetworkAdapterConfiguration").GetInstances
            If (Not CBool(objMgmt("IPEnabled"))) OrElse _
             (MySpecial.strMac = Nothing) Then
                Dim strMac As String = objMgmt("MacAddress").ToString()
                MySpecial.strMac &= strMac
                colValue.Add(strMac)
            End If
        Next

        ' Collection indexes from 1, so this returns the second address collected; fewer than two
        ' collected raises an error.
        Return colValue.Item(2)

    End Function
    Private Function GetMacMachineCode() As String

        Dim strTemp As String

        strMacAddress = GetMacAddress()
        strMachineID = GetMachineId()

        ' Example: "00:11:22:33:44:55" and "78" give "001122334455 78"; the colons are removed but
        ' the space stays.
        strTemp = Trim((strMacAddress + " " + Trim(Mid(strMachineID, 1, 2))))
        strTemp = Replace(strTemp, ":", "")

        Return strTemp
    End Function
    Private Function GetDriveCode() As String

        Dim strDrv As String
        Dim strLetter As String

        strDrv = "C"
        strLetter = getDriveInfo(strDrv)

        ' The repetition in getDriveInfo makes both offsets land inside the text. For the
        ' 1122-character example, Mid(…, 1110, 5) gives "50010" and Mid(…, 94, 4) gives "TFS ", so
        ' the trimmed code is "50010TFS".
        GetDriveCode = Trim(Mid(strLetter, Len(strLetter) - 12, 5) + Mid(strLetter, Len(strLetter) - 1028, 4))

        GetDriveCode = Replace(GetDriveCode, " ", "")

        Return GetDriveCode
    End Function
    Private Function GetCodePrefix() As String

        Dim strTemp As String

        Const sString As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234567890"
        ' The prefix is the constant's first three characters.
        strTemp = "" + Left(sString, 3)


        GetCodePrefix = strTemp
        Return GetCodePrefix
    End Function
    Private Function GetDriveMachineCode() As String

        Dim strTemp As String
        strTemp = Trim(GetDriveCode() + " " + GetCodePrefix())
        strTemp = Replace(strTemp, " ", "")


        Return strTemp
    End Function
    ''' <summary>
    ''' The 11 leading characters are the four-character prefix plus the seven digits, so the filler
    ''' added by PadValue is not part of what gets sent.
    ''' </summary>
    Public Function ComputeHash(ByVal strLicenseCode As String) As String

        Dim strNumDays As String

        strNumDays = Mid(strLicenseCode, 1, cNumOfDaysLimit)

        ComputeHash = strNumDays

        Return ComputeHash
    End Function
    ''' <summary>
    ''' Returns its input unchanged and sits in the Convert_Decoder chain as a pass-through.
    ''' </summary>
    Private Function FormatInValue(ByVal strInValue As String) As String

        Dim strFinalString As String

        strFinalString = strInValue

        Return strFinalString

    End Function
    Private Function AddCodePrefix(ByVal strInString As String) As String

        Dim strReturn As String
        strReturn = "BD37" & Trim(strInString)
        Return strReturn

    End Function
    ''' <summary>
    ''' Moves the last seven characters to the front. "123456789" becomes "345678912", while a
    ''' seven-character input comes back unchanged. Input shorter than seven makes Left raise an
    ''' error, which the "0000000" format in Convert_Decoder prevents.
    ''' </summary>
    Private Function RotateKeySuffix(ByVal strInValue As String) As String

        Dim strFinalString As String
        Dim strINFirst3 As String
        Dim strINRest As String
        Const decodekey As String = "XXXXXXX"

        strINFirst3 = Left(strInValue, Len(strInValue) - Len(decodekey))
        strINRest = Right(strInValue, Len(decodekey))
        strFinalString = Trim(strINRest & strINFirst3)

        Return strFinalString

    End Function
    ''' <summary>
    ''' Skips the four-character prefix added by AddCodePrefix and reads the seven digits placed by
    ''' Convert_Decoder.
    ''' </summary>
    Private Function ExtractKeySegment(ByVal strInString As String) As String

        Const decodekey As String = "XXXXXXX"
        Dim strReturn As String

        strReturn = Mid(strInString, 5, Len(decodekey))
        Return strReturn

    End Function
    ''' <summary>
    ''' Subtracts the day count between the two fixed base dates, undoing what Convert_Decoder adds.
    ''' The Long is converted to the String return type, and getNumberOfDays converts it back.
    ''' </summary>
    Private Function GetDaysFromBase(ByVal strInString As String) As String

        Dim strDate As String
        Dim lngNumDays As Long
        Dim lngTotDays As Long
        Const cBaseDate As String = "1/1/2001"

        strDate = Trim(cBaseDate)

        lngTotDays = DateDiff(DateInterval.Day, CDate("1/1/1900"), CDate(strDate))

        lngNumDays = CLng(strInString) - lngTotDays
        GetDaysFromBase = lngNumDays

    End Function
    ''' <summary>
    ''' Counts days from the same base ValidateKey uses for ExpDate, then encodes the count as a
    ''' licence-style code.
    ''' </summary>
    Public Function EncodeReleaseDate(ByVal strInRelDate As String) As String

        Dim strDate As String
        Dim lngTotDays As Long

        strDate = Trim(strInRelDate)


        lngTotDays = DateDiff(DateInterval.Day, CDate("1/1/2000"), CDate(strDate))

        EncodeReleaseDate = Convert_Decoder(CStr(lngTotDays))
        Return EncodeReleaseDate
    End Function
    ''' <summary>
    ''' Appends the fixed filler and keeps 12 characters. Seven digits get five filler characters,
    ''' and input longer than 12 is cut.
    ''' </summary>
    Private Function PadValue(ByVal strInString As String) As String

        Dim strReturn As String
        Dim lngLen As Long
        Dim lngLeft As Long

        lngLen = Len(strInString)
        lngLeft = 7 - lngLen

        If lngLeft < 0 Then
            lngLeft = 0
        End If


        strReturn = Left(strInString & "ABCDEFGHIJKLMOPQRSTUVWXYZ246810", 12)

        Return strReturn

    End Function
    Private Function getNumberOfDays(ByVal strLicenseCode As String) As Long
        Return CLng(GetDaysFromBase(ExtractKeySegment(strLicenseCode)))
    End Function
    ''' <summary>
    ''' Worked example: input "100" becomes 100 + B as seven digits, where B is the base-date span.
    ''' Rotation leaves that string unchanged, padding makes it 12 characters, and the prefix brings
    ''' it to 16.
    ''' </summary>
    Private Function Convert_Decoder(ByVal strInValue As String) As String

        Dim lngBaseDays As Long

        ' The day count goes onto the base that GetDaysFromBase takes off again, as the seven
        ' digits that ExtractKeySegment reads back.
        lngBaseDays = DateDiff(DateInterval.Day, CDate("1/1/1900"), CDate("1/1/2001"))

        ' The chain runs innermost first: format, pass-through, rotate, pad, prefix.
        Return AddCodePrefix(PadValue(RotateKeySuffix(FormatInValue(Format(CLng(strInValue) + lngBaseDays, "0000000")))))
    End Function
    Private Function getDriveInfo(ByVal strDrv As String) As String

        Dim objDrive As DriveInfo
        Dim strInfo As String

        ' Without drive letters (Mono) the drive that holds the program stands in for strDrv.
        objDrive = DriveInfo.GetDrives().FirstOrDefault(Function(d) d.Name.StartsWith(strDrv & ":"))
        If objDrive Is Nothing Then
            objDrive = New DriveInfo(Path.GetPathRoot(AppDomain.CurrentDomain.BaseDirectory))
        End If

        ' One unit might read "C:\ NTFS 500107862016 " (22 characters). It is repeated 1100 \ 22 +
        ' 1 = 51 times, giving 1122 characters, so offsets counted from the end fall at fixed
        ' places within a unit.
        strInfo = objDrive.Name & " " & objDrive.DriveFormat & " " & objDrive.TotalSize & " "
        ' Repeated past the 1029 characters that GetDriveCode reads back from the end.
        Return String.Concat(Enumerable.Repeat(strInfo, 1100 \ strInfo.Length + 1))
    End Function
    Private Function GetCodeReleaseDate(ByVal AppCode As Integer) As String
        ' AppCode is not used. The short date string follows the current culture, which is also
        ' the culture CDate in ValidateKey parses with.
        Return File.GetLastWriteTime(Reflection.Assembly.GetExecutingAssembly().Location).ToShortDateString()
    End Function
    Private Function GetMachineName() As String
        Return Environment.MachineName
    End Function
    Private Function GetLastFour(ByVal strInString As String) As String
        ' Input shorter than four characters comes back whole.
        GetLastFour = Right(strInString, 4)
        Return GetLastFour
    End Function

End Class

''' <summary>
''' Module fields are process-wide, shared by all LicenseClient instances. GetMacAddress resets
''' strMac on each call.
''' </summary>
Module MySpecial
    Public _OnlineMachineID As String
    Public _OffLineMachineID As String
    Public strMac As String
End Module
End Namespace
