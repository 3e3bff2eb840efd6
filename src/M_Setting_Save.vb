Module M_Setting_Save
    ''' <summary>
    ''' Writes the FileLong lines of SettingLines with the original spacing and case, replacing only the
    ''' language and comport lines. Opening the writer truncates the file.
    ''' </summary>
    Sub Setting_save()
        Dim path As String = System.Windows.Forms.Application.StartupPath + "\Setting.ini"
        Dim outFile As New System.IO.StreamWriter(path)
        If LangFlag Then
            SettingLines(0) = "Language = Chinese"    ' 文字
        Else
            SettingLines(0) = "Language = English"    ' 文字
        End If
        SettingLines(1) = "Comport = " & SaveComport
        For i As Integer = 0 To FileLong - 1
            outFile.WriteLine(SettingLines(i))
            outFile.Flush()
        Next
        outFile.Close()
    End Sub
End Module
