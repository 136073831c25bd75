<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmServoConfigurations
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'stores the original setting for the servo configurations
    Private servoConfigBackup As frmMain.servoConfigurations

    ''' <summary>
    ''' InitializeComponent creates every control field of frmServoConfigurations.Controls.Designer.vb.
    ''' They stay Nothing until it returns, so any setup that touches them must come after this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base Dispose still runs if disposing the component list
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched. The components field is Nothing if the designer registered nothing
            ' in it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form releases its window handle and disposes the child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
