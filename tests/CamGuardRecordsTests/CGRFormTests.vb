' Tests write a rec.ini with a [Temp] section into a fresh temporary folder, point DRIVE_C at it,
' then build and show CGRForm. Console output is captured during Show and LoginOK events are
' counted. Each case checks the title, the Label2 digit string, label and player visibility, and
' whether a login happened. Start must run before Label or Dispose, because it sets form.
Imports System.IO
Imports System.Windows.Forms
Imports AxGVSINGLEPLAYERLib
Imports CamGuard_Records
Imports Xunit

''' <summary>
''' The real CGRForm, created and shown as the program does, under the ActiveX container stand-in
''' and the kernel32 stand-in; each case reads a rec.ini of its own under its own DRIVE_C.
''' </summary>
Public Class CGRFormTests
    Implements IDisposable

    ''' <summary>
    ''' A random folder name gives each test instance its own DRIVE_C tree, which Dispose deletes
    ''' recursively.
    ''' </summary>
    Private ReadOnly driveC As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly output As New StringWriter()
    Private form As CGRForm
    Private player As AxGVSinglePlayer
    Private loginsOK As Integer

    Public Sub New()
        ' This runs in the constructor, so it is in place before Start creates any CGRForm.
        CamGuardStubs.AxContainer.Install()
    End Sub

    Private Sub Start(ParamArray recIni() As String)
        Dim folder As String = Path.Combine(driveC, "ProgramData", "BRARENIA", "cgtool")
        Directory.CreateDirectory(folder)
        File.WriteAllLines(Path.Combine(folder, "rec.ini"), recIni)
        ' The variable is set before New CGRForm, so the form reads the rec.ini written just
        ' above.
        Environment.SetEnvironmentVariable("DRIVE_C", driveC)
        form = New CGRForm()
        player = CType(form.Controls("AxGVSinglePlayer1"), AxGVSinglePlayer)
        ' The handler is attached before Show, so a login raised while showing is counted.
        AddHandler player.LoginOK, Sub() loginsOK += 1
        Dim console As TextWriter = System.Console.Out
        ' Output is redirected only around Show and restored in Finally, so output holds just what
        ' Show writes.
        System.Console.SetOut(output)
        Try
            form.Show()
        Finally
            System.Console.SetOut(console)
        End Try
    End Sub

    Private Function Label(name As String) As Control
        Return form.Controls(name)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(driveC, True)
    End Sub

    <Fact>
    Public Sub AllFourValuesSetTheTitleAndLogThePlayerIn()
        Start("[Temp]", "local=Lager Nord", "IP=127.0.0.1", "User=wache", "Pass=geheim")

        Assert.Equal("CamGuard - Lager Nord - Aufzeichnungen", form.Text)
        Assert.Equal("1111", Label("Label2").Text)
        Assert.False(Label("Label2").Visible)
        Assert.False(Label("Label1").Visible)
        Assert.True(player.Visible)
        Assert.Equal("127.0.0.1", player.IPAddress)
        Assert.Equal("wache", player.UserID)
        Assert.Equal("geheim", player.Password)
        Assert.Equal("Player stand-in: login to 127.0.0.1 as wache" & Environment.NewLine, output.ToString())
        Assert.Equal(1, loginsOK)
    End Sub

    <Fact>
    Public Sub AMissingPasswordShowsTheDigitsKeepsTheFailureTextAndDoesNotLogIn()
        Start("[Temp]", "local=Lager Nord", "IP=127.0.0.1", "User=wache")

        Assert.Equal("1110", Label("Label2").Text)
        Assert.True(Label("Label2").Visible)
        Assert.StartsWith("Connect nicht möglich !", Label("Label1").Text)
        Assert.True(Label("Label1").Visible)
        Assert.False(player.Visible)
        Assert.Equal("", output.ToString())
        Assert.Equal(0, loginsOK)
    End Sub

    <Fact>
    Public Sub AMissingLocalGivesAZeroKeepsTheTitleAndDoesNotLogIn()
        Start("[Temp]", "IP=127.0.0.1", "User=wache", "Pass=geheim")

        ' One digit per value in order local, IP, User, Pass, with 1 when present: here local is
        ' absent, giving 0111.
        Assert.Equal("0111", Label("Label2").Text)
        Assert.Equal("CamGuard - Records", form.Text)
        Assert.Equal("", output.ToString())
        Assert.Equal(0, loginsOK)
    End Sub
End Class
