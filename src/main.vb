Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base Form is disposed even if disposing the component
        ' container throws. Without it the window handle could stay alive.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' must not be touched. The container can also be Nothing if no component ever needed
            ' one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cm_revisar_refs As System.Windows.Forms.ToolStripMenuItem

    'PROGRAMA
    'ESTADOS

    'LOGS

    'UPDATER
    ''' <summary>
    ''' This form's controls belong to the UI thread. Code running on this thread must go through
    ''' Invoke or BeginInvoke to touch them, or Windows Forms raises a cross-thread error.
    ''' </summary>
    Dim thread_updater As Thread

    'DIRECTORY WATCHER
    Dim SYSTEM_WATCHER As System.IO.FileSystemWatcher
End Class
