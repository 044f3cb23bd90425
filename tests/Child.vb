''' <summary>
''' Started by the 終了 test as a child process: opens the main window and clicks 終了.
''' </summary>
Module Child
    Sub Main()
        Dim f As New Formx
        f.Show()
        Console.WriteLine("shown")
        f.MenuItem7.PerformClick()
        Console.WriteLine("still running")
    End Sub
End Module
