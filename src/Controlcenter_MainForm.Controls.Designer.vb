<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Controlcenter_MainForm
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel_Container As System.Windows.Forms.SplitContainer
    Friend WithEvents Button_Menu_Tuning As System.Windows.Forms.Label
    Friend WithEvents Button_Menu_Vehicles As System.Windows.Forms.Label
    Friend WithEvents Button_Menu_Security As System.Windows.Forms.Label
    Friend WithEvents Button_Menu_Basic As System.Windows.Forms.Label
    Friend WithEvents Button_Menu_Administration As System.Windows.Forms.Label
    Friend WithEvents Button_Menu_Database As System.Windows.Forms.Label
    Friend WithEvents Button_Menu_Configuration As System.Windows.Forms.Label
    Friend WithEvents Panel_Database As System.Windows.Forms.Panel
    Friend WithEvents Panel_Configuration As System.Windows.Forms.Panel
    Friend WithEvents Tabs_Configuration As System.Windows.Forms.TabControl
    Friend WithEvents Tabs_Configuration_Page_Basic As System.Windows.Forms.TabPage
    Friend WithEvents Tabs_Configuration_Page_Security As System.Windows.Forms.TabPage
    Friend WithEvents Tabs_Configuration_Page_Vehicles As System.Windows.Forms.TabPage
    Friend WithEvents Tabs_Configuration_Page_Tuning As System.Windows.Forms.TabPage
    Friend WithEvents Button_Menu_Exit As System.Windows.Forms.Label
    Friend WithEvents Panel_Administration As System.Windows.Forms.Panel
    Friend WithEvents Button_Menu_Backup As System.Windows.Forms.Label
    Friend WithEvents Button_Menu_Server As System.Windows.Forms.Label
    Friend WithEvents Tabs_Administration As System.Windows.Forms.TabControl
    Friend WithEvents Tabs_Administration_Page_Backup As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox_Administration_Backup As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Backup_Database As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Administration_Restore As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Restore_Config As System.Windows.Forms.Button
    Friend WithEvents Button_Restore_Database As System.Windows.Forms.Button
    Friend WithEvents Button_Backup_Config As System.Windows.Forms.Button
    Friend WithEvents Config_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label_ServerName As System.Windows.Forms.Label
    Friend WithEvents Label_ReportingIP As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Config_Message As System.Windows.Forms.GroupBox
    Friend WithEvents Config_MaxPlayers As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_MaxPlayers As System.Windows.Forms.Label
    Friend WithEvents Config_ServerPort As System.Windows.Forms.TextBox
    Friend WithEvents Config_ReportingIP As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Port As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Config_Scripting As System.Windows.Forms.GroupBox
    Friend WithEvents Config_MessageInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_MessageInterval As System.Windows.Forms.Label
    Friend WithEvents Config_Message As System.Windows.Forms.RichTextBox
    Friend WithEvents Config_RegularCheck As System.Windows.Forms.TextBox
    Friend WithEvents Config_onUnsignedData As System.Windows.Forms.TextBox
    Friend WithEvents Config_onDifferentData As System.Windows.Forms.TextBox
    Friend WithEvents Config_onHackedData As System.Windows.Forms.TextBox
    Friend WithEvents Config_onUserDisconnected As System.Windows.Forms.TextBox
    Friend WithEvents Config_onUserConnected As System.Windows.Forms.TextBox
    Friend WithEvents Config_DoubleIdDetected As System.Windows.Forms.TextBox
    Friend WithEvents Label_RegularCheck As System.Windows.Forms.Label
    Friend WithEvents Label_onUnsignedData As System.Windows.Forms.Label
End Class
