' Stand-in for the radio, which is a device that is not here. It plays the radio's side of the
' programming protocol on the pty end that socat links to PORT (the program opens the other end):
'   02 "PROGRAM" -> 06;  02 -> 8 ident bytes;  06 -> 06
'   'R' (52) high low 08 -> 'W' (57) high low 08 and the 8 bytes held there
'   'W' high low 08 and 8 bytes -> stores them, 06;  'E' (45) ends the session.
' Its memory image is loaded at start from a .dat file in the program's own format; when a session
' wrote to it, the image is written to IMAGE.written.dat at the session's end.
' Usage: mono RadioStandIn.exe PORT IMAGE.dat
Imports System.IO

Module Radio
    ReadOnly Memory As New Dictionary(Of Integer, Byte())
    ReadOnly Order As New List(Of Integer)    ' block addresses in the order of the image file
    ReadOnly Ident() As Byte = Text.Encoding.ASCII.GetBytes("STANDIN1")
    Dim Header As String = ""
    Dim PortIn, PortOut As FileStream    ' one stream each way: a buffered stream used both ways sends back what it read

    Function Main(Args() As String) As Integer
        Dim Lines() As String = File.ReadAllLines(Args(1))
        Header = Lines(0)
        For Each L In Lines.Skip(1)
            Dim B() As Byte = L.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(H) Convert.ToByte(H, 16)).ToArray()
            If B.Length >= 12 Then Store(B(1) * 256 + B(2), B.Skip(4).Take(8).ToArray())
        Next
        Dim Written As String = Path.ChangeExtension(Args(1), ".written.dat")
        PortIn = New FileStream(Args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        PortOut = New FileStream(Args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Console.WriteLine("radio on " & Args(0) & ", " & Memory.Count & " blocks from " & Args(1))
        Dim Programming As Boolean, Dirty As Boolean
        Do
            Dim C As Byte = Take(1)(0)
            Select Case C
                Case 2
                    If Not Programming Then
                        Dim Word As String = Text.Encoding.ASCII.GetString(Take(7))
                        Programming = Word = "PROGRAM"
                        Answer("02 " & Word, If(Programming, New Byte() {6}, New Byte() {}))
                    Else
                        Answer("02", Ident)
                    End If
                Case 6
                    Answer("06", New Byte() {6})
                Case &H52
                    Dim A() As Byte = Take(3)
                    Dim Data() As Byte = Nothing
                    If Not Memory.TryGetValue(A(0) * 256 + A(1), Data) Then Data = Enumerable.Repeat(CByte(&HFF), 8).ToArray()
                    Answer("R " & Hex(A(0) * 256 + A(1)), New Byte() {&H57, A(0), A(1), 8}.Concat(Data).ToArray())
                Case &H57
                    Dim A() As Byte = Take(11)
                    Store(A(0) * 256 + A(1), A.Skip(3).ToArray())
                    Dirty = True
                    Answer("W " & Hex(A(0) * 256 + A(1)), New Byte() {6})
                Case &H45
                    Console.WriteLine("<< 45 end of session")
                    Programming = False
                    If Dirty Then
                        File.WriteAllLines(Written, {Header}.Concat(Order.Select(Function(K) String.Join(" ", {&H57, K \ 256, K Mod 256, 8}.Select(Function(X) CInt(X).ToString("X2")).Concat(Memory(K).Select(Function(X) X.ToString("X2")))) & " ")))
                        Console.WriteLine("wrote " & Written)
                        Dirty = False
                    End If
                Case Else
                    Console.WriteLine("<< " & C.ToString("X2") & " ignored")
            End Select
        Loop
    End Function

    Sub Store(Address As Integer, Data() As Byte)
        If Not Memory.ContainsKey(Address) Then Order.Add(Address)
        Memory(Address) = Data
    End Sub

    Function Take(N As Integer) As Byte()
        Dim B(N - 1) As Byte
        Dim Got As Integer
        Do While Got < N
            Dim K As Integer = PortIn.Read(B, Got, N - Got)
            If K = 0 Then Environment.Exit(0)
            Got += K
        Loop
        Return B
    End Function

    Sub Answer(Command As String, Reply() As Byte)
        PortOut.Write(Reply, 0, Reply.Length)
        PortOut.Flush()
        Console.WriteLine("<< " & Command & "  >> " & String.Join(" ", Reply.Select(Function(X) X.ToString("X2"))))
    End Sub
End Module
