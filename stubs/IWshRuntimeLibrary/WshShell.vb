' Stand-in for the Windows Script Host shortcut objects (WshShell, WshShortcut) that
' Module1.Create_ShortCut uses. Save writes a plain text file, one "Name=value" line each.
Namespace IWshRuntimeLibrary

    Public Enum WshWindowStyle
        WshNormalFocus = 1
    End Enum

    Public Class WshShell
        Public Function CreateShortcut(ByVal PathLink As String) As Object
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Public Class WshShortcut
        Private ReadOnly FullName As String
        Public TargetPath As String
        Public Arguments As String
        Public WorkingDirectory As String
        Public WindowStyle As Integer
        Public IconLocation As String

        Friend Sub New(ByVal PathLink As String)
            FullName = PathLink
        End Sub

        Public Sub Save()
            System.IO.File.WriteAllLines(FullName, New String() {
                "TargetPath=" & TargetPath,
                "Arguments=" & Arguments,
                "WorkingDirectory=" & WorkingDirectory,
                "WindowStyle=" & WindowStyle,
                "IconLocation=" & IconLocation})
        End Sub
    End Class

End Namespace
