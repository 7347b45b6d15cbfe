<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

#Region "References"
#End Region

#Region "Information Variables"
    'checks for incoming data

    Dim DataReceivedWait As Boolean 'flags that new data has been received
    ''' <summary>
    ''' This is an Integer counter, not a Timer component, and it starts at 0.
    ''' </summary>
    Dim RetrieveTimeout As Integer 'timer used in check balance waiting for data


    'time on/off

#End Region

#Region "other Declarations"
    ''' <summary>
    ''' Nothing until a tab is assigned to it.
    ''' </summary>
    Dim StoredTab As TabPage 'stores tab when do a balance or get firmware version function has finished.

#End Region

End Class
