Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows a program's Form1, made as its Main makes it, on the screen and works it as a person
''' would: clicks its buttons, reads and closes the message boxes it opens (Mono's MessageBoxForm),
''' and reads or sets the pins of the driver stand-in in $NV_PIDIO_DIR. Form is late bound, as the
''' programs' forms are Friend.
''' </summary>
Friend NotInheritable Class Screen
    Implements IDisposable

    Public ReadOnly Form As Object
    Public ReadOnly Boxes As New List(Of String)
    Private ReadOnly watcher As New System.Windows.Forms.Timer With {.Interval = 20}

    Public Sub New(ByVal program As String)
        Form = Activator.CreateInstance(Assembly.Load(program).EntryPoint.DeclaringType)
        Directory.CreateDirectory(PinDir)
        AddHandler watcher.Tick, AddressOf CloseBoxes
        watcher.Start()
        Form.Show()
        Pump(100)
    End Sub

    ''' <summary>Shows the program's Form1 and clicks its Open, which must show no message box.</summary>
    Public Shared Function Opened(ByVal program As String) As Screen
        Dim ui As New Screen(program)
        Assert.Empty(ui.Click(ui.Form.CmdOpen))
        Return ui
    End Function

    ''' <summary>Clicks a button and returns the texts of the message boxes it showed.</summary>
    Public Function Click(ByVal button As Button) As List(Of String)
        Dim seen As Integer = Boxes.Count
        button.PerformClick()
        Pump(60)
        Return Boxes.Skip(seen).ToList()
    End Function

    Public Sub Pump(ByVal ms As Integer)
        Until(Function() False, ms)
    End Sub

    Public Function Until(ByVal done As Func(Of Boolean), ByVal ms As Integer) As Boolean
        Dim [end] As Date = Date.Now.AddMilliseconds(ms)
        While Not done()
            If Date.Now > [end] Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return True
    End Function

    Private Sub CloseBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Boxes.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.Close()
        Next
    End Sub

    Public Shared ReadOnly Property PinDir As String
        Get
            Return If(Environment.GetEnvironmentVariable("NV_PIDIO_DIR"), Path.GetTempPath())
        End Get
    End Property

    Public Shared Sub SetIn(ByVal board As String, ByVal levels As String)
        File.WriteAllText(Path.Combine(PinDir, board & ".in"), levels)
    End Sub

    Public Shared Function Out(ByVal board As String) As String
        Return File.ReadAllText(Path.Combine(PinDir, board & ".out")).Trim()
    End Function

    ''' <summary>Closing the form closes its boards: each VB Form1_Closed calls Dio_CloseAll.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        watcher.Stop()
        Form.Close()
        Form.Dispose()
        Pump(30)
    End Sub
End Class
