' Stand-in for alikeUpdater, the program that the update server hands out: it reports
' what the editor handed it, lines 101-103 of new.dll in its working folder.
Imports System.IO

Module Updater
    Sub Main()
        Dim config() As String = File.ReadAllLines("new.dll", System.Text.Encoding.Default)
        Console.WriteLine("alikeUpdater: " & config(100) & " " & config(101) & " from " & config(102))
    End Sub
End Module
