Public Class LoadDetails
    Public FileName As String
    Public LoadOption As TraceFile.LoadAction

    Public StartAt As Long
    Public EndAt As Long
    Public FileSize As Long
    Public FileLineNum As Long
    Public FileNum As Integer
    Public LastModified As Date

    ''' <summary>
    ''' Values are the giAnswer codes from frmLoadOptions; DoNotLoad cancels, and unprompted small
    ''' files use EntireFile.
    ''' </summary>
    Public Enum LoadSelection
        DoNotLoad = -1
        SinceRefresh = 0
        SinceSave = 1
        LastPart = 2
        CustomAmt = 3
        EntireFile = 4
    End Enum

End Class
