Namespace My_Proxy_Checker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ValidVar As System.Windows.Forms.Label
    Friend WithEvents InvalidVar As System.Windows.Forms.Label
    Friend WithEvents HitsVar As System.Windows.Forms.Label
    Friend WithEvents ProxyCount As System.Windows.Forms.Label
    Friend WithEvents CurrentProxy As System.Windows.Forms.Label
    Friend WithEvents PIP As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
End Namespace
