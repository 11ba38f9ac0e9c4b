Imports AxGVSINGLEPLAYERLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CGRForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CGRForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AxGVSinglePlayer1 = New AxGVSINGLEPLAYERLib.AxGVSinglePlayer()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.AxGVSinglePlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Impact", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(36, 298)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(971, 53)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Moment bitte..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AxGVSinglePlayer1
        '
        Me.AxGVSinglePlayer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxGVSinglePlayer1.Enabled = True
        Me.AxGVSinglePlayer1.Location = New System.Drawing.Point(0, 0)
        Me.AxGVSinglePlayer1.Name = "AxGVSinglePlayer1"
        Me.AxGVSinglePlayer1.OcxState = CType(resources.GetObject("AxGVSinglePlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGVSinglePlayer1.Size = New System.Drawing.Size(1042, 648)
        Me.AxGVSinglePlayer1.TabIndex = 3
        Me.AxGVSinglePlayer1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(964, 314)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "0"
        Me.Label2.Visible = False
        '
        'CGRForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1042, 648)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AxGVSinglePlayer1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CGRForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CamGuard - Records"
        CType(Me.AxGVSinglePlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AxGVSinglePlayer1 As AxGVSinglePlayer
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
