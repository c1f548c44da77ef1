' Stand-in for the product's installer setup.exe, which is not part of this project: it says that
' setup was started and installs nothing.
Module Setup

    Sub Main()
        Console.WriteLine("setup.exe (stand-in): setup was started; nothing is installed.")
    End Sub
End Module
