Imports System.IO
Imports IWshRuntimeLibrary

Module Module1
    Public Donated As Integer = 0
    Public ActivePanel As Integer
    Public IconIndex As Integer
    Public LinesLogged As Decimal
    Public PassedCommand As String
    Public SettingsSet As String
    Public LastSavedLOG As String
    Public InteractKeyboard As Boolean
    Public WhichKey As String
    Public LogExtreme As Integer
    Public FreeSpace As Integer
    Public UsedSpace As Integer
    Public TotalSpace As Integer
    Public PercentUsage As Integer
    Public DoNotSaveThis As Boolean
    Public TargetIP As String
    Public TargetPort As String
    Public TargetOutput As Integer
    Public EXElocation As String

    ''' <summary>
    ''' Runs the action on the thread that owns the control.
    ''' </summary>
    ''' <param name="control"></param>
    ''' <param name="action"></param>
    Public Sub Invoke(control As Control, action As Action)
        ' InvokeRequired is true when called off the thread that owns the control; Invoke then
        ' blocks until the action finishes on that thread.
        If control.InvokeRequired Then
            control.Invoke(action)
        Else
            ' Already on the owning thread, so the action runs at once, synchronously.
            action.Invoke
        End If
    End Sub

    ''' <summary>
    ''' Creates desktop shortcut
    ''' </summary>
    ''' <param name="sTargetPath">Executable file path</param>
    ''' <param name="sShortCutPath">Shortcut folder path</param>
    ''' <param name="sShortCutName">Shortcut name</param>
    ''' <param name="sArguments">Argument string</param>
    ''' <param name="sWorkPath">Work folder path</param>
    ''' <param name="eWinStyle">Window style</param>
    ''' <param name="iIconNum">Icon number</param>
    Public Sub Create_ShortCut(ByVal sTargetPath As String, _
                            ByVal sShortCutPath As String, _
                            ByVal sShortCutName As String, _
                            Optional ByVal sArguments As String = "", _
                            Optional ByVal sWorkPath As String = "C:\", _
                            Optional ByVal eWinStyle As WshWindowStyle = WshWindowStyle.WshNormalFocus, _
                            Optional ByVal iIconNum As Integer = 0)
        ' Any failure is swallowed, so the shortcut is simply not created and the caller is not
        ' told.
        Try

            Dim Desktop As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
            Dim oWS As WshShell = New WshShell
            ' The file is always placed on the current user's desktop; CreateShortcut only builds
            ' the object, and nothing is written until Save.
            Dim oSLink As WshShortcut = CType(oWS.CreateShortcut(Desktop + "\" + sShortCutName + ".lnk"), WshShortcut)

            With oSLink
                .TargetPath = sTargetPath               '[프로그램 경로]
                .Arguments = sArguments                 '[실행 인자]
                .WorkingDirectory = sWorkPath           '[시작위치]
                .WindowStyle = eWinStyle                '[창모드]
                ' Icon location is "file,index", for example "C:\App.exe,0" for the first icon in
                ' the target.
                .IconLocation = sTargetPath & "," & iIconNum    '[아이콘 경로]
                .Save()
            End With

            oSLink = Nothing
            oWS = Nothing

        Catch ex As Exception
        End Try

    End Sub

End Module
