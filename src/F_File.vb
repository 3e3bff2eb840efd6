Module F_File
    Public DAT(2000) As String    '讀入的文字行
    Public DATn As Integer        '行數
    Public DATpath As String = ""

    ''' <summary>
    ''' Reads the lines of a text file into Lines() and their number into N. The result is True only
    ''' when NewIfMissing is set and the file is not there, so the caller can make it; then nothing
    ''' is read and N is 0. Savecode also writes the log line to the RunMess file.
    ''' </summary>
    Function DAT_Load(ByVal Fpath As String, ByVal Lines() As String, ByRef N As Integer, ByVal NewIfMissing As Boolean, ByVal Savecode As Boolean) As Boolean
        N = 0
        If Not IO.File.Exists(Fpath) Then
            Lines(0) = ""
            AppendStatusLine(False, Fpath & " not found", 0, Savecode)
            Return NewIfMissing
        End If
        Using sr As New IO.StreamReader(Fpath, System.Text.Encoding.UTF8)
            Do While sr.Peek() >= 0 And N <= UBound(Lines)
                Lines(N) = sr.ReadLine()
                N += 1
            Loop
        End Using
        AppendStatusLine(True, Fpath & " " & N & " lines", 0, Savecode)
        Return False
    End Function
End Module
