Public Class License
    Private dTrialDate As Date
    Private bIsRegistered As Boolean = False
    Private bIsExpired As Boolean = False
    Private bIsFullLicense As Boolean = False
    Private bIsTrialLicense As Boolean = False
    Public sRegistrationName As String
    Public sRegText As String
    Public sCaptionPrefix As String 'Used mainly in the title bar/about dialog box
    Public dbUseCount As Double = 0
    Public iTrialDaysRemain As Integer = 0 ' Don't want to risk having the routine to set it NOT set.

    Public Sub New()
        GetLicense()
    End Sub

    Public Property dTrialExpiration() As Date
        Get
            Return dTrialDate
        End Get

        Set(ByVal dDate As Date)
            dTrialDate = dDate
        End Set
    End Property

    Public ReadOnly Property bRegistered() As Boolean
        Get
            Return bIsRegistered
        End Get
    End Property

    Public ReadOnly Property bExpLicense() As Boolean
        Get
            Return bIsExpired
        End Get
    End Property

    Public ReadOnly Property IsFullLicense() As Boolean
        Get
            Return bIsFullLicense
        End Get
    End Property
    Public ReadOnly Property IsTrialLicense() As Boolean
        Get
            Return bIsTrialLicense
        End Get
    End Property
    Public ReadOnly Property NoLicense() As Boolean
        Get
            'a bad license means no license
            If bIsRegistered = False Or bIsExpired = True Then
                NoLicense = True
            Else
                NoLicense = False
            End If
        End Get
    End Property

    Public Function ExportLicense() As String
        'Export the stored license split into lines of fixed length

        Dim iFullLen As Integer = 36
        Dim iCount As Integer
        Dim sLic As String
        iCount = iFullLen

        ExportLicense = ""
        'Read the stored license.  This is not required but good practice so you
        '   do not export someone elses license
        sLic = My.Settings.LicenseString

        If bRegistered Then
            Do While iCount < Len(sLic)
                ExportLicense &= Mid(sLic, iCount - (iFullLen - 1), iFullLen) & vbCrLf
                iCount += iFullLen
            Loop
            iCount = iCount - iFullLen + 1
            If iCount < 1 Then iCount = 1
            ExportLicense &= Mid(sLic, iCount)
        End If

    End Function

    Public Sub GetLicense()
        Dim sCaption As String
        Dim sLicense As String = ReadLicenseFromRegistry()
        bIsRegistered = True
        ValidateLicense(sLicense)
        sCaption = My.Application.Info.ProductName & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        If bIsRegistered Then
            sCaptionPrefix = sCaption
            sRegText = "Registered To:" & vbCrLf & sRegistrationName
        Else
            bIsTrialLicense = True
            IncrementTrialCount()
            sCaptionPrefix = sCaption & " (UNLICENSED)"
            sRegText = vbCrLf & "Initial Product Trial" & vbCrLf & vbCrLf & "TRIAL USES: " & dbUseCount
        End If
    End Sub

    Private Function ReadLicenseFromRegistry() As String

        ReadLicenseFromRegistry = My.Settings.LicenseString

    End Function
     Private Sub IncrementTrialCount()
        Dim sKeyPath As String, sValueName As String, sCount As String
        Dim sSubKey As String = "Software\AppState"
        sValueName = "CurrentState"
        sKeyPath = "HKEY_CURRENT_USER\" & sSubKey
        If My.Computer.Registry.GetValue(sKeyPath, sValueName, Nothing) Is Nothing Then
            My.Computer.Registry.CurrentUser.CreateSubKey(sSubKey)
            My.Computer.Registry.SetValue(sKeyPath, sValueName, "000")
        End If
        sCount = CStr(My.Computer.Registry.GetValue(sKeyPath, sValueName, "000"))
        dbUseCount = CDbl(sCount)
        dbUseCount += 1
        My.Computer.Registry.SetValue(sKeyPath, sValueName, Format(dbUseCount, "00000"))
    End Sub

    Public Sub ValidateLicense(ByVal strLicense As String)
        Dim sType As String
        Dim sDecrypted As String = DC_Decrypt_Text(strLicense)
        If sDecrypted = "" Then
            bIsRegistered = False
        Else
            sRegistrationName = Mid(sDecrypted, 1, Len(sDecrypted) - 8)
            sType = Mid(sDecrypted, Len(sDecrypted) - 7, 8)
            If sType = "LICENSE0" Then
                sType = "FULL"
                bIsRegistered = True
                bIsFullLicense = True
            Else
                bIsTrialLicense = True
                sType = Mid(sType, 1, 2) & "/" & Mid(sType, 3, 2) & "/" & Mid(sType, 5, 4)
                dTrialDate = CDate(sType)
                iTrialDaysRemain = DateDiff(DateInterval.Day, Now, dTrialDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            End If
        End If
    End Sub
    Public Sub StoreLicense(ByVal strLicenseString As String)
        My.Settings.LicenseString = strLicenseString
        My.Settings.Save()
    End Sub

    Private Function CleanLicense(ByRef strText As String) As String
        Dim sChar As Char
        Dim sTmp As String
        Dim iCounter As Short
        Dim sReturn As String

        'Strip out the comments and hopefully, never strip out the message
        'Look for BEGIN and END to strip out Text while still allowing comments within the real text.

        sTmp = "[BEGIN]"

        iCounter = InStr(strText, sTmp, CompareMethod.Text)
        If iCounter > 0 Then
            iCounter += Len(sTmp)
            strText = Mid(strText, iCounter)
        End If
        iCounter = InStr(strText, "[END]", CompareMethod.Text)
        If iCounter > 0 Then
            strText = Mid(strText, 1, iCounter - 1)
        End If

        'Walk the string stripping out comments

        sReturn = ""
        For iCounter = 1 To Len(strText)
            sChar = Mid(strText, iCounter, 1)
            If (sChar >= Chr(48) And sChar <= Chr(57)) Or (sChar >= Chr(65) And sChar <= Chr(70)) Then
                sReturn &= sChar
            End If
        Next
        CleanLicense = sReturn

    End Function
    Private Function DC_Decrypt_Text(ByRef strText As String) As String

        'Decryption
        'this is the version that strips out comments.
        Dim idx As Short
        Dim disp As Short
        Dim chk As Short
        Dim iKey As Short
        Dim hex As String, wrd As String
        Dim asc As Short
        strText = CleanLicense(strText)     'This routine strips everything that is not license text and returns the string

        DC_Decrypt_Text = ""             'initialize return string

        'starting at the end, perform the reverse of the encryption
        idx = Len(strText) + 1
        disp = 1
        idx = idx - disp - 3
        Do While idx > 12
            iKey = Val("&H" & Mid(strText, idx, 1))
            chk = (Val("&H" & Mid(strText, idx - 1, 1)) + Val("&H" & Mid(strText, idx - 2, 1))) Mod 16
            If iKey <> chk Then
                DC_Decrypt_Text = ""
                idx = 0
            Else
                wrd = Mid(strText, idx + 1, 2)
                asc = Val("&H" & wrd)
                asc = asc - iKey
                hex = Chr(asc)
                DC_Decrypt_Text = DC_Decrypt_Text & hex
                disp = disp + 1
            End If
            idx = idx - disp - 3
        Loop

        'now test the 9 header characters and the extra overhead characters
        ' (sum from 1 to n) = (n + 1) * n / 2
        If (Len(strText)) <> 9 + (((Len(DC_Decrypt_Text) + 2) * (Len(DC_Decrypt_Text) + 3)) / 2) + (Len(DC_Decrypt_Text)) Then
            'reset the Return
            DC_Decrypt_Text = ""
        Else
            '**********give the license string to the system
            StoreLicense(strText)

        End If
    End Function

    Private Function DC_RandomHex(ByRef iCount As Short) As String
        Dim ichk As Short
        Dim schk As String
        Randomize()
        DC_RandomHex = ""
        For ichk = 1 To iCount
            schk = Hex(Int((16 * Rnd())))
            DC_RandomHex = DC_RandomHex & schk
        Next
    End Function
End Class
