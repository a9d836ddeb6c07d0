Namespace QuavevoAppwork.QuavevoDrivers
''' <summary>
''' Shared declarations for K8055D.DLL only, with no instances. Every call goes straight to the
''' library, and nothing here checks channel or counter numbers.
''' </summary>
Public NotInheritable Class K8055
    ''' <summary>
    ''' The library is loaded on the first call, not at startup. If it cannot be found, that call
    ''' throws DllNotFoundException.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Function OpenDevice(ByVal addr As Int32) As Int32
    End Function 'Start der DLL. Manchmal "EntryPoint="OpenDevice"" notwendig, "Addr"="Adresse des USB's von 0 bis 3"

    ''' <summary>
    ''' Entry points are looked up by the method name, so renaming a declaration breaks the binding
    ''' unless EntryPoint is given.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub CloseDevice()
    End Sub 'Beendet die DLL korrekt. Vor CrashGefahr bitte Aufrufen!!!

    ''' <summary>
    ''' All declarations use the default Winapi calling convention, so the library exports must use
    ''' the same convention.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Function ReadAnalogChannel(ByVal channel As Int32) As Int32
    End Function 'Liest ein Analogen Kanal aus (siehe CurrentStatus von K8055Cs original.ocx OCX. AnalogChannel(X)). Muss 2mal Ausgeführt werden

    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Function ReadAllAnalog(ByVal data1 As Int32, ByVal data2 As Int32) As Int32
    End Function 'Liest alle 2 Analogen Kanal aus

    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub OutputAnalogChannel(ByVal channel As Int32, ByVal data As Int32)
    End Sub 'Output Analog PWM, Analoger Ausgang
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub OutputAllAnalog(ByVal data1 As Int32, ByVal data2 As Int32)
    End Sub 'Output Analog PWM, Analoger Ausgang
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub ClearAnalogChannel(ByVal channel As Int32)
    End Sub 'Schaltet den Analogen Ausgang (immer nur 1) aus. Es existiren 2 analoge Ausgänge!
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub SetAllAnalog()
    End Sub 'Schaltet ALLE Analog-Ausgänge (2) AN!
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub ClearAllAnalog()
    End Sub 'Schaltet ALLE Analog-Ausgänge (2) AUS!


    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub SetAnalogChannel(ByVal channel As Int32)
    End Sub 'Schaltet den Analogen Ausgang (immer nur 1) an. Es existiren 2 analoge Ausgänge!

    ''' <summary>
    ''' The value is handed to the library unchanged. Any bit or range meaning belongs to the
    ''' library.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub WriteAllDigital(ByVal data As Int32)
    End Sub 'Hier sind 8 Digitale Kanäle anwählbar. Zu bearbeiten: Data

    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub ClearDigitalChannel(ByVal channel As Int32)
    End Sub 'Schaltet einen Digitalen Ausgang aus (Channel= D1..D8)

    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub ClearAllDigital()
    End Sub 'Schaltet ALLE Digital-Ausgänge AUS!
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub SetDigitalChannel(ByVal channel As Int32)
    End Sub 'Schaltet einen Digitalen Ausgang an (Channel= D1..D8)
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub SetAllDigital()
    End Sub 'Gleich wie bei Clear, nur in umgekehrter Reihenfolge.
    'Schaltet ALLE Digital-Ausgänge AN!

    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Function ReadDigitalChannel(ByVal channel As Int32) As Boolean
    End Function 'Anwenden von If...Then
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Function ReadAllDigital() As Int32
    End Function 'Anwenden von Select Case (bei 8 Kombinationsmöglichkeiten kann es Kompliziert werden.)

    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Function ReadCounter(ByVal nr As Int32) As Int32
    End Function 'Liest den Counter 1 oder 2 aus. (Überlegen Sie sich, warum es Int32 und nicht nur Int16 sein muss)

    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub ResetCounter(ByVal nr As Int32)
    End Sub 'Setzt den Counter 1 oder 2 zurück

    ''' <summary>
    ''' debtime is passed through as is, with no unit conversion on this side.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("K8055D.DLL")> _
        Public Shared Sub SetCounterDebouncetime(ByVal nr As Int32, ByVal debtime As Int32)
    End Sub 'Setzt die Debounce-Zeit des Counter 1 od. 2
End Class
End Namespace
