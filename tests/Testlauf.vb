'Führt die Tests der Klasse Auftragserfassung der Reihe nach aus, jeden vom Programmstart an
Module Testlauf
    'Mit Namen als Argumenten nur diese Tests
    Sub Main(ByVal strNamen() As String)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Dim intBestanden, intFehler As Integer
        For Each miTest As Reflection.MethodInfo In GetType(Auftragserfassung).GetMethods(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly).OrderBy(Function(m) m.MetadataToken)
            If strNamen.Length > 0 AndAlso Not strNamen.Contains(miTest.Name) Then Continue For
            Try
                Hilfen.Programmstart()
                miTest.Invoke(New Auftragserfassung, Nothing)
                intBestanden += 1
                Console.WriteLine("ok     " & miTest.Name)
            Catch ex As Reflection.TargetInvocationException
                intFehler += 1
                Console.WriteLine("FEHLER " & miTest.Name & ": " & ex.InnerException.ToString)
            End Try
        Next
        Console.WriteLine(intBestanden & " passed, " & intFehler & " failed")
        Environment.Exit(If(intFehler = 0, 0, 1))
    End Sub
End Module
