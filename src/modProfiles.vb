Module modProfiles

    Structure ProfileRecord
        Dim Name As String
        Dim Server As String
        Dim Userid As String
        Dim Password As String
        Dim SavePsswd As Short
        Dim InitialDir As String
        Dim LocalSaveDir As String
    End Structure
    Public ActiveProfile As ProfileRecord
    Public iOriginalProfile As Short        'Numeric Key to the original profile that was loaded (needed if renaming later)
    Public iProfileListCount As Short       'Number to hold count of Profiles in List, when renaming this number needs to be incremented

    Public strRenamedString As String       'String to hold renamed profile

    Public Function LoadProfile(ByVal iProfileNum As Short) As ProfileRecord
        Dim strRegSection As String
        Dim tmpProfile As ProfileRecord
        Dim strTmp As String
        strRegSection = "Profile" & iProfileNum

        tmpProfile.Name = GetSetting("PSTrace", "Profiles", strRegSection & "Name", "")
        tmpProfile.Server = GetSetting("PSTrace", "Profiles", strRegSection & "Server", "")
        tmpProfile.Userid = GetSetting("PSTrace", "Profiles", strRegSection & "Userid", "")
        tmpProfile.SavePsswd = GetSetting("PSTrace", "Profiles", strRegSection & "SavePsswd", 0)
        tmpProfile.InitialDir = GetSetting("PSTrace", "Profiles", strRegSection & "InitialDir", "")
        tmpProfile.LocalSaveDir = GetSetting("PSTrace", "Profiles", strRegSection & "LocalSaveDir", "")
        If tmpProfile.SavePsswd Then
            strTmp = GetSetting("PSTrace", "Profiles", strRegSection & "Password", "")
            tmpProfile.Password = DecryptPassword(strTmp)
        Else
            tmpProfile.Password = ""

        End If

        LoadProfile = tmpProfile
    End Function
    Public Function DecryptPassword(ByRef strEncrypted As String) As String
        Dim idx As Short
        Dim hex As Object, asc As Object
        Dim strDecrypted As String
        Dim strReverse As String
        strDecrypted = ""  'initialize return string
        strReverse = ""  'initialize temp string
        'reverse the string
        idx = Len(strEncrypted)
        Do While idx >= 1
            strReverse &= Mid(strEncrypted, idx, 1)
            idx -= 1
        Loop

        'convert every hex number to its ascii character equivalent
        For idx = 1 To Len(strReverse) Step 2
            hex = Mid(strReverse, idx, 2)
            asc = Val("&H" & hex)
            strDecrypted &= Chr(asc)
        Next idx
        DecryptPassword = strDecrypted
    End Function

    Public Function GetProfileName(ByVal iIndex As Short) As String
        'Gets the name of the ProfileID as stored in the Registry
        Dim strName As String
        strName = "Profile" & iIndex & "Name"

        GetProfileName = GetSetting("PSTrace", "Profiles", strName, "INVALID NAME")

    End Function
End Module
