' A designer-built form that builds its controls in the constructor, and pairs file dialogs, a
' load button and labels with a serial port and header and integer identification fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GateMan_I_Patch_Editor
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components may be Nothing when the designer added none, and it is only released on an
        ' explicit dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnLOAD As System.Windows.Forms.Button
    Friend WithEvents lblPatchName As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox

    '< SERIAL >
#Region " Serial Port "
    ''' <summary>
    ''' WithEvents lets handlers bind to this port's events through Handles clauses; the port is
    ''' created with the form but is not opened here.
    ''' </summary>
    Private WithEvents serialPort As New IO.Ports.SerialPort      'Create Serial Port Object to use

    Dim header As String
    Dim mfrID As Integer
    Dim model As Integer
    Dim unit As Integer
#End Region
    Dim Version As String = "1.0.1"

End Class
