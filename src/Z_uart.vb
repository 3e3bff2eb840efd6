' Sets up, lists, opens and closes MainForm.SerialPort1. Get_PortName sorts the COMn ports by
' number into ComList and the AFcom selector. COMopen and COMclose return a Boolean and do not
' throw.
Imports System.IO.Ports

Module Z_uart
    Public ComList(100) As String
    Public ComUse(100) As String
    Public TIMEREAD As Long

    Public MSCOMMFlag As Boolean
    Public PortSelectRadio As RadioButton

    Public ReceivedType As Integer

    Public CList(200) As String
    Sub UART_Init()
        With MainForm.SerialPort1
            .BaudRate = 9600
            .Parity = Parity.None
            .DataBits = 8
            .StopBits = StopBits.One
            ' 9600 baud, 8 data bits, no parity, one stop bit, with RTS and DTR raised once the
            ' port opens.
            .RtsEnable = True
            .DtrEnable = True
        End With
    End Sub
    Sub Get_PortName()
        Dim portNames() As Object
        Dim i As Integer
        Dim NN As Integer
        Dim N2 As Integer
        Dim cc As String
        Dim lcc As String
        With MainForm.SerialPort1
            Dim j As Integer = 0
            ' CList is indexed by port number, so ports come out in order, and a repeated number
            ' keeps only one entry.
            Do Until j > 200
                CList(j) = ""
                j += 1
            Loop
            portNames = .GetPortNames()
            NN = UBound(portNames)
            For i = 0 To NN
                cc = portNames(i).ToString
                If cc.Length > 3 Then
                    ' Keeps the text after the first three characters, so "COM12" gives "12".
                    ' Names are expected in the form COMn; another name (/dev/ttyS0) reads as 0.
                    lcc = Mid(cc, 4, cc.Length - 3)
                    N2 = Val(lcc)
                    If N2 < 200 Then CList(N2) = lcc
                End If
            Next i
            N2 = 0
            ' Index 0 is skipped, so names without a number are dropped. COM10 and COM3 give
            ' ComList "3", "10". Only ComList entries 0 to N2 - 1 are rewritten.
            For i = 1 To 200
                If CList(i) = "" Then
                Else
                    ComList(N2) = CList(i)
                    N2 = N2 + 1
                End If
            Next
            AFcom.COMSelect.Items.Clear()
            For i = 0 To N2 - 1
                AFcom.COMSelect.Items.Add("COM" + ComList(i))
            Next i
        End With
    End Sub
    Function COMopen(disp As Boolean) As Boolean
        With MainForm.SerialPort1
            Try
                .Open()
                COMopen = True
            Catch
                GoTo ErrorHandler
            End Try
        End With
        Exit Function
ErrorHandler:
        ' Any failure, including opening a port that is already open, returns False. With disp
        ' set, a red status line is shown but not saved.
        If disp Then AppendStatusLine(False, "com open fail ", 0, False)
        COMopen = False
    End Function
    Function COMclose() As Boolean
        With MainForm.SerialPort1
            Try
                .Close()
            Catch
                GoTo ErrorHandler
            End Try
        End With
        ' True unless Close throws.
        COMclose = True
        Exit Function
ErrorHandler:
        COMclose = False
    End Function
End Module
