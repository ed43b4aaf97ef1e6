Imports System.Reflection

''' <summary>
''' Runs every Fact of this assembly on the one STA thread, as the program runs its forms, and with
''' data/ beside this .exe, where Application.StartupPath finds it.
''' </summary>
Module Runner
    <STAThread>
    Function Main() As Integer
        Dim passed, failed As Integer
        For Each t As Type In GetType(Runner).Assembly.GetTypes()
            For Each m As MethodInfo In t.GetMethods()
                If m.GetCustomAttributes(GetType(FactAttribute), False).Length = 0 Then Continue For
                Dim fixture As Object = Activator.CreateInstance(t)
                Try
                    m.Invoke(fixture, Nothing)
                    passed += 1
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & ex.InnerException.ToString())
                Finally
                    If TypeOf fixture Is IDisposable Then CType(fixture, IDisposable).Dispose()
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function
End Module
