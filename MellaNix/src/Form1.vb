<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every WithEvents field below stays Nothing until InitializeComponent runs, so no member may
    ''' read a control before this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form release its window handle and child controls even
        ' if disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then. The container can also be Nothing if no component needed
            ' one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This must stay the last step so the base class tears down only after the container
            ' has been released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents R54 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents R48 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents R50 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents R53 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents R47 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is declared with WithEvents like the controls above, so any Handles clause for it
    ''' attaches automatically once the control is assigned.
    ''' </summary>
    Friend WithEvents btnCC1101default As System.Windows.Forms.Button

    ''' <summary>
    ''' Unlike the controls, rw is not WithEvents, so it can raise no handled events here. The
    ''' constructor does not assign rw or myDevice, so both start as Nothing and any use before
    ''' assignment fails with a NullReferenceException.
    ''' </summary>
    Private rw As RWini.clRWini
    ''' <summary>
    ''' Assigning myDevice attaches any Handles myDevice.* methods to the new instance. Setting it to
    ''' Nothing or replacing it detaches them from the previous instance, so events from an old
    ''' object stop arriving.
    ''' </summary>
    Friend WithEvents myDevice As Device.clDevice

End Class
