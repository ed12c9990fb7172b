' Stand-in for the separate program that locks the screen, which Intelligent_lock.lock() starts.
' It only says that it was started, and starts nothing itself.
Module Program
    Sub Main()
        System.Console.WriteLine("lock program: started")
    End Sub
End Module
