Namespace My_Proxy_Checker
    Partial Class Form1
        Inherits System.Windows.Forms.Form

        'Required by the Windows Form Designer

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            components = New System.ComponentModel.Container()
            Me.Timer1 = New System.Windows.Forms.Timer(components) With {.Interval = 500, .Enabled = True}
            Me.Timer2 = New System.Windows.Forms.Timer(components) With {.Interval = 3000}
            Me.CheckBox1 = New System.Windows.Forms.CheckBox() With {.Text = "Skip IP lookup", .Location = New System.Drawing.Point(12, 168), .AutoSize = True}
            Me.Button1 = New System.Windows.Forms.Button() With {.Text = "Start", .Location = New System.Drawing.Point(200, 164)}
            Me.ProxyCount = New System.Windows.Forms.Label()
            Me.CurrentProxy = New System.Windows.Forms.Label()
            Me.ValidVar = New System.Windows.Forms.Label()
            Me.InvalidVar = New System.Windows.Forms.Label()
            Me.HitsVar = New System.Windows.Forms.Label()
            Me.PIP = New System.Windows.Forms.Label()
            Dim captions = {"Proxies", "Current", "Valid", "Invalid", "Hits", "IP"}
            Dim values = {ProxyCount, CurrentProxy, ValidVar, InvalidVar, HitsVar, PIP}
            For i = 0 To values.Length - 1
                Me.Controls.Add(New System.Windows.Forms.Label() With {.Text = captions(i), .Location = New System.Drawing.Point(12, 12 + 24 * i), .AutoSize = True})
                values(i).Text = ":"
                values(i).Location = New System.Drawing.Point(70, 12 + 24 * i)
                values(i).AutoSize = True
                Me.Controls.Add(values(i))
            Next
            Me.Controls.Add(Me.CheckBox1)
            Me.Controls.Add(Me.Button1)
            Me.ClientSize = New System.Drawing.Size(290, 200)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Text = "Form1"
        End Sub

    End Class
End Namespace
