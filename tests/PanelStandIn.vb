Imports System.Diagnostics

''' <summary>Starts and stops the panel stand-in (stubs/Panel) on /dev/ttyUSB0.</summary>
Public NotInheritable Class PanelStandIn
    Implements IDisposable

    Public Const Port As String = "/dev/ttyUSB0"
    Private ReadOnly Panel As Process
    ''' <summary>
    ''' Every output line after the ready line is appended here by the drain thread, under a
    ''' SyncLock on the list itself because Frames reads it from the test thread.
    ''' </summary>
    Private ReadOnly Said As New List(Of String)

    Public Sub New(ByVal PanelType As String, Optional ByVal Balance As String = "12.50 EUR", Optional ByVal Firmware As String = "1.03", Optional ByVal Signal As Integer = 25)
        ' The path, balance and firmware are quoted so that a value with a space, such as the
        ' default "12.50 EUR", reaches Panel.exe as one argument.
        Dim Start As New ProcessStartInfo("mono", String.Format("""{0}"" {1} {2} ""{3}"" ""{4}"" {5}",
                                          IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Panel.exe"), Port, PanelType, Balance, Firmware, Signal))
        Start.UseShellExecute = False
        Start.RedirectStandardOutput = True
        Panel = Process.Start(Start)
        Dim Ready As String = Panel.StandardOutput.ReadLine()
        Assert.Contains("panel on " & Port, Ready)
        Dim Drain As New Threading.Thread(Sub()
                                              Dim Line As String = Panel.StandardOutput.ReadLine()
                                              Do While Line IsNot Nothing
                                                  SyncLock Said
                                                      Said.Add(Line)
                                                  End SyncLock
                                                  Line = Panel.StandardOutput.ReadLine()
                                              Loop
                                          End Sub)
        Drain.IsBackground = True
        Drain.Start()
    End Sub

    ''' <summary>The frames the panel has answered so far, one line each ("W 1024", "X 49344"...).</summary>
    Public ReadOnly Property Frames As List(Of String)
        Get
            SyncLock Said
                ' Returns a copy, so callers can enumerate it while the drain thread keeps adding.
                Return New List(Of String)(Said)
            End SyncLock
        End Get
    End Property

    ''' <summary>Stops the panel where it is: the line stays open, and nothing answers.</summary>
    Public Sub Pause()
        Process.Start("kill", "-STOP " & Panel.Id).WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Panel.HasExited Then Panel.Kill()
        Panel.WaitForExit()
    End Sub
End Class
