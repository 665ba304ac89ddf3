' Mono's Windows Forms wants one thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test runs in a folder of its own, with the update server's stand-in as the web client's
' proxy, serving the files that the test writes.
Public MustInherit Class UpdateServerTest
    Implements IDisposable

    ''' <summary>
    ''' Kept so Dispose can move the process back to its former working folder.
    ''' </summary>
    Private ReadOnly previousFolder As String = Environment.CurrentDirectory
    Private ReadOnly served As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ''' <summary>
    ''' Port 0 lets the system pick a free port. The proxy is set only after Start, when Port
    ''' reports the port actually bound.
    ''' </summary>
    Private ReadOnly server As New UpdateServer.UpdateServer(served, 0)

    Protected Sub New()
        ' Files written to the current folder land in "run", apart from the served files, and are
        ' still deleted with them in Dispose.
        IO.Directory.CreateDirectory(IO.Path.Combine(served, "run"))
        Environment.CurrentDirectory = IO.Path.Combine(served, "run")
        server.Start()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", server.Port)
    End Sub

    Protected Sub Serve(ByVal name As String, ByVal text As String)
        IO.File.WriteAllText(IO.Path.Combine(served, name), text)
    End Sub

    Protected Function ShowForm1() As Calculator.Form1
        Dim form As New Calculator.Form1()
        form.Show()
        Return form
    End Function

    Protected Function CalculatorIsOpen() As Boolean
        Return Application.OpenForms.OfType(Of Calculator.Form2)().Any()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray copies the list first, since closing forms changes Application.OpenForms while
        ' it is walked.
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            form.Close()
        Next
        ' Stopping the listener ends the serving thread through its SocketException. The folder is
        ' deleted only after the working folder has moved out of it.
        server.Stop()
        Environment.CurrentDirectory = previousFolder
        IO.Directory.Delete(served, True)
    End Sub
End Class

Public Class ProgramTests
    Inherits UpdateServerTest

    <Fact>
    Public Sub Form1ShowsTheChangelogAndBothVersions()
        Serve("changelog.txt", "Neu: Dezimalpunkt" & vbLf & "Behoben: Tray-Menue")
        Serve("version.txt", "v1.2")

        Dim form As Calculator.Form1 = ShowForm1()

        Assert.Equal("Neu: Dezimalpunkt" & vbNewLine & "Behoben: Tray-Menue" & vbNewLine, form.TextBox1.Text)
        Assert.Equal("Aktuelle" & vbNewLine & "v1.2" & vbNewLine, form.lblvers2.Text)
        Assert.Equal("Ihre" & vbNewLine & "v1.1", form.lblvers.Text)
        ' The changelog text shown must also end up in the version setting.
        Assert.Equal(form.TextBox1.Text, Calculator.My.MySettings.Default.version)
    End Sub

    <Fact>
    Public Sub Form1WithoutVersionFileShowsUnavailable()
        Serve("changelog.txt", "Neu")

        Dim form As Calculator.Form1 = ShowForm1()

        Assert.Equal("(Unavailable)", form.lblvers2.Text)
        Assert.Equal("Neu" & vbNewLine, form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub Button1OpensTheCalculatorAndClosesForm1()
        Serve("changelog.txt", "Neu")
        Serve("version.txt", "v1.1")
        Dim form As Calculator.Form1 = ShowForm1()

        form.Button1.PerformClick()

        Assert.True(CalculatorIsOpen())
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub TrayMenuOpensTheCalculatorOrEnds()
        Serve("changelog.txt", "Neu")
        Serve("version.txt", "v1.1")
        Dim form As Calculator.Form1 = ShowForm1()
        Dim items As ToolStripItemCollection = form.NotifyIcon2.ContextMenuStrip.Items

        ' Single fails the test if the tray menu has no item, or more than one, with that caption.
        items.OfType(Of ToolStripMenuItem)().Single(Function(item) item.Text = "Calculator").PerformClick()
        Assert.True(CalculatorIsOpen())
        Assert.True(form.IsDisposed)

        form = ShowForm1()
        items = form.NotifyIcon2.ContextMenuStrip.Items
        items.OfType(Of ToolStripMenuItem)().Single(Function(item) item.Text = "Beenden").PerformClick()
        ' Form1 closes once its balloon's three seconds are up.
        Dim deadline As Date = Date.Now.AddSeconds(10)
        ' DoEvents pumps messages so Form1's delayed close can run, and the ten-second deadline
        ' stops a failing run from hanging.
        Do Until form.IsDisposed OrElse Date.Now > deadline
            Application.DoEvents()
        Loop
        Assert.True(form.IsDisposed)
    End Sub
End Class
