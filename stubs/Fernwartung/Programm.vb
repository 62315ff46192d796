' Stand-in for the remote-maintenance program that TELTANOR starts from the ribbon (Fernwartung), a host
' that cannot be had here: it shows that it was started and connects nowhere.
Module Programm
    Sub Main()
        Dim fenster As New Form With {.Text = "TELTANOR Fernwartung", .Width = 420, .Height = 140}
        fenster.Controls.Add(New Label With {.Text = "Fernwartung (Stand-in): keine Verbindung zum Support.", .Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter})
        Application.Run(fenster)
    End Sub
End Module
