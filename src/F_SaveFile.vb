''' <summary>
''' Saves the working byte grid WD to a text file picked in the main form's save dialog. FileSave
''' shows the dialog, passes the chosen name to File_Save, then stores it in PathLoad and calls
''' SavePathLoad. File_Save first rebuilds the DAT text rows from WD through SaveDatachang, then
''' writes DatFirstName followed by WriteBuffn DAT lines.
''' </summary>
Module F_SaveFile

    Public Function FileSave() As Boolean 'save
        With MainForm

            .SFD.InitialDirectory = "C:\"
            If PathLoad <> Nothing Then .SFD.InitialDirectory = PathLoad
            .SFD.Filter = "All File(*.*)|*.*|(*.dat)|*.dat"  '過濾檔名
            .SFD.FilterIndex = 2
            If (.SFD.ShowDialog() = Windows.Forms.DialogResult.OK And .SFD.FileName <> Nothing And .SFD.FileName.Length > 0) Then '如果結果為Ok
                Try

                    ' PathLoad is updated even when File_Save returns False; only an exception
                    ' thrown out of File_Save skips it.
                    File_Save(.SFD.FileName)
                    PathLoad = .SFD.FileName
                    SavePathLoad()

                Catch
                End Try
            End If
        End With
        ' Returns True whether the dialog was cancelled or the save failed.
        Return True
    End Function

    Public Function File_Save(ByVal FileName As String) As Boolean
        ' DAT rows 0 to WriteBuffn-1 are rebuilt from WD here, outside the Try.
        SaveDatachang(WD, 0, WriteBuffn - 1)
        Try
            Dim sw As IO.StreamWriter = New IO.StreamWriter(FileName)
            sw.WriteLine(DatFirstName)
            sw.Flush()
            For r As Integer = 0 To WriteBuffn - 1
                sw.WriteLine(DAT(r))
                sw.Flush()
            Next
            sw.Close()
            Runcode = True
        Catch ex As Exception
            Runcode = False
        End Try
        Return Runcode

    End Function
    Public Sub SaveDatachang(ByVal D(,) As Byte, ByVal Lstart As Integer, ByVal Lend As Integer)
        Dim s As String

        For r As Integer = Lstart To Lend
            s = ""
            ' D is indexed as (column, row); each row becomes CLn FormatHexByte texts, each
            ' followed by a space, so every line ends with a space.
            For c As Integer = 0 To CLn - 1 Step 1
                s = s & FormatHexByte(D(c, r)) & " "
            Next
            DAT(r) = s
        Next
    End Sub

End Module
