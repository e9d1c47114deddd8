' Hosts the stand-in service on a free loopback port for the start command: prints its base address,
' then serves until it is stopped. It offers no way to mark a payment paid.
Module Program
    Sub Main()
        Using service As New StandInService(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "stand-in-data.json"))
            Console.WriteLine(service.BaseAddress)
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub
End Module
