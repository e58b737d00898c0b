' A stand-in for the game, Cubicle.exe, which is not rebuilt here. It reads the config.cfg
' that the launcher moved into the application-data folder, prints its lines and exits.
Module Cubicle
    Sub Main()
        Dim config As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Cubicle(dev)", "config.cfg")
        For Each line As String In System.IO.File.ReadAllLines(config)
            Console.WriteLine(line)
        Next
    End Sub
End Module
