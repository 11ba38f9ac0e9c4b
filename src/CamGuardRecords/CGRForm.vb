Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' Reads the window title, recorder IP address, user and password from section "Temp" of a fixed
''' INI file and hands the last three to the embedded player control. Each read appends one digit to
''' the hidden Label2, "1" if a value was found and "0" if not. Only the string "1111" starts the
''' login. Load sets the failure text first, and only the login path clears it.
''' </summary>
Public Class CGRForm
    Private Sub CGRForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Makes the form visible before the file is read and the login starts.
        Me.Show()
        Label1.Text = "Connect nicht möglich !                                                              Falsche Parameter."
        inidateilesen()
    End Sub

    Private Sub inidateilesen()
      
        ' One 1024-character buffer is reused for all four reads, and each call overwrites its
        ' contents. A missing key yields the empty default.
        Dim sb As New StringBuilder(1024)

        Dim irg As String = ""

        CGRForm.INI.Lesen("Temp", "local", "", sb, sb.Capacity, "C:\ProgramData\BRARENIA\cgtool\rec.ini")
        irg = "CamGuard - " + sb.ToString() + " - Aufzeichnungen"
        If sb.ToString() <> "" Then
            Label2.Text = "1"
            Me.Text = irg
        Else
            Label2.Text = "0"
        End If

        irg = ""

        CGRForm.INI.Lesen("Temp", "IP", "", sb, sb.Capacity, "C:\ProgramData\BRARENIA\cgtool\rec.ini")
        irg = sb.ToString()
        If irg <> "" Then
            Label2.Text = Label2.Text + "1"
            AxGVSinglePlayer1.IPAddress = irg
        Else
            Label2.Text = Label2.Text + "0"
        End If

        irg = ""

        CGRForm.INI.Lesen("Temp", "User", "", sb, sb.Capacity, "C:\ProgramData\BRARENIA\cgtool\rec.ini")
        irg = sb.ToString()
        If irg <> "" Then
            Label2.Text = Label2.Text + "1"
            AxGVSinglePlayer1.UserID = irg
        Else
            Label2.Text = Label2.Text + "0"
        End If

        irg = ""

        CGRForm.INI.Lesen("Temp", "Pass", "", sb, sb.Capacity, "C:\ProgramData\BRARENIA\cgtool\rec.ini")
        irg = sb.ToString()
        If irg <> "" Then
            Label2.Text = Label2.Text + "1"
            AxGVSinglePlayer1.Password = irg
        Else
            Label2.Text = Label2.Text + "0"
        End If

        ' Each of the four reads contributes one digit. For example, a missing password gives
        ' "1110", which skips the login and shows Label2.
        If Label2.Text = "1111" Then
            startrec()
        Else
            Label2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Wrappers around the kernel32 profile-string functions. Lesen returns the count of characters
    ''' copied into Result.
    ''' </summary>
    Public Class INI
        <DllImport("kernel32", EntryPoint:="GetPrivateProfileString")> _
        Public Shared Function Lesen(
            ByVal Sektion As String,
            ByVal Key As String,
            ByVal StandartVal As String,
            ByVal Result As StringBuilder,
            ByVal Size As Integer,
            ByVal Dateiname As String) As Integer
        End Function

        <DllImport("kernel32", EntryPoint:="WritePrivateProfileString")> _
        Public Shared Function Schreiben(
            ByVal Sektion As String,
            ByVal Key As String,
            ByVal Value As String,
            ByVal Dateiname As String) As Integer
        End Function
    End Class

    ''' <summary>
    ''' Shows the player before Login, then hides Label1, which would otherwise cover it.
    ''' </summary>
    Private Sub startrec()

        AxGVSinglePlayer1.Visible = True
        AxGVSinglePlayer1.Login()

        Label1.Text = ""
        Label1.Visible = False
    End Sub

    Private Sub AxGVSinglePlayer1_LoginOK(sender As Object, e As EventArgs)
        MsgBox("login ok")
    End Sub

    Private Sub AxGVSinglePlayer1_LoginOK_1(sender As Object, e As EventArgs) Handles AxGVSinglePlayer1.LoginOK

    End Sub
End Class
