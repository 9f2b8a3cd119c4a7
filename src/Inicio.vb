''' <summary>
''' Starts the screen whose class name is the first argument; a second argument is the prospect's
''' movement for FrmSolicitaRFC.
''' </summary>
Module Inicio

    Sub Main(args As String())
        Dim pantallas = GetType(Inicio).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(Form))).ToList()
        Dim pantalla = pantallas.FirstOrDefault(Function(t) args.Length > 0 AndAlso String.Equals(t.Name, args(0), StringComparison.OrdinalIgnoreCase))
        If pantalla Is Nothing Then
            Console.WriteLine("Uso: renmeRa.exe <pantalla> [movimiento]. Pantallas: " & String.Join(", ", pantallas.Select(Function(t) t.Name).OrderBy(Function(n) n)))
            Exit Sub
        End If
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Dim forma = CType(Activator.CreateInstance(pantalla), Form)
        If args.Length > 1 AndAlso TypeOf forma Is FrmSolicitaRFC Then CType(forma, FrmSolicitaRFC).Movimiento = args(1)
        Application.Run(forma)
    End Sub

End Module
