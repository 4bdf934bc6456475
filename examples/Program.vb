''' <summary>
''' The README's example: one call per library job (J20-J27), run against the started stand-ins
''' (scripts/start.sh services). Usage: mono examples/bin/Debug/Example.exe [J20|J21|...]; no
''' argument runs them all.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim only = If(args.Length > 0, args(0).ToUpper(), "")
        Dim jobs As New List(Of KeyValuePair(Of String, Action)) From {
            New KeyValuePair(Of String, Action)("J20", AddressOf J20),
            New KeyValuePair(Of String, Action)("J21", AddressOf J21),
            New KeyValuePair(Of String, Action)("J22", AddressOf J22),
            New KeyValuePair(Of String, Action)("J23", AddressOf J23),
            New KeyValuePair(Of String, Action)("J24", AddressOf J24),
            New KeyValuePair(Of String, Action)("J25", AddressOf J25),
            New KeyValuePair(Of String, Action)("J26", AddressOf J26),
            New KeyValuePair(Of String, Action)("J27", AddressOf J27)
        }
        For Each job In jobs
            If only = "" OrElse only = job.Key Then
                Console.WriteLine("== " & job.Key)
                job.Value.Invoke()
            End If
        Next
    End Sub
End Module
