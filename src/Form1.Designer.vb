<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolPanel As System.Windows.Forms.Panel
    Friend WithEvents tReset As System.Windows.Forms.Button
    Friend WithEvents tApply As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents t6 As System.Windows.Forms.CheckBox
    Friend WithEvents t8 As System.Windows.Forms.CheckBox
    Friend WithEvents t7 As System.Windows.Forms.CheckBox
    Friend WithEvents t5 As System.Windows.Forms.CheckBox
    Friend WithEvents t4 As System.Windows.Forms.CheckBox
    Friend WithEvents t3 As System.Windows.Forms.CheckBox
    Friend WithEvents t2 As System.Windows.Forms.CheckBox
    Friend WithEvents t1 As System.Windows.Forms.CheckBox
    Friend WithEvents Toolbar As System.Windows.Forms.LinkLabel
    Friend WithEvents ControlPanel As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Control As System.Windows.Forms.LinkLabel
    Friend WithEvents InternetOptionsReset As System.Windows.Forms.Button
    Friend WithEvents sec As System.Windows.Forms.Button
    Friend WithEvents pro As System.Windows.Forms.Button
    Friend WithEvents pri As System.Windows.Forms.Button
    Friend WithEvents gen As System.Windows.Forms.Button
    Friend WithEvents cont As System.Windows.Forms.Button
    Friend WithEvents con As System.Windows.Forms.Button
    Friend WithEvents adv As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ca1 As System.Windows.Forms.CheckBox
    Friend WithEvents ca7 As System.Windows.Forms.CheckBox
    Friend WithEvents ca2 As System.Windows.Forms.CheckBox
    Friend WithEvents ca8 As System.Windows.Forms.CheckBox
    Friend WithEvents caReset As System.Windows.Forms.Button
    Friend WithEvents caApply As System.Windows.Forms.Button
    Friend WithEvents ca3 As System.Windows.Forms.CheckBox
    Friend WithEvents ca9 As System.Windows.Forms.CheckBox
    Friend WithEvents rs6 As System.Windows.Forms.CheckBox
    Friend WithEvents rs9 As System.Windows.Forms.CheckBox
    Friend WithEvents rs8 As System.Windows.Forms.CheckBox
    Friend WithEvents rs7 As System.Windows.Forms.CheckBox
    Friend WithEvents rs10 As System.Windows.Forms.CheckBox
    Friend WithEvents rs5 As System.Windows.Forms.CheckBox
    Friend WithEvents rs4 As System.Windows.Forms.CheckBox
    Friend WithEvents rs3 As System.Windows.Forms.CheckBox
    Friend WithEvents rs2 As System.Windows.Forms.CheckBox
    Friend WithEvents rs1 As System.Windows.Forms.CheckBox
    Friend WithEvents rsReset As System.Windows.Forms.Button
    Friend WithEvents rsApply As System.Windows.Forms.Button
    Friend WithEvents Respanel As System.Windows.Forms.Panel
    Friend WithEvents Restrictions As System.Windows.Forms.LinkLabel
    Friend WithEvents settingspanel As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents sReset As System.Windows.Forms.Button
    Friend WithEvents sApply As System.Windows.Forms.Button
    Friend WithEvents Settings As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Browse As System.Windows.Forms.Button
    Friend WithEvents DownDir As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Title As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents set6 As System.Windows.Forms.CheckBox
    Friend WithEvents set5 As System.Windows.Forms.CheckBox
    Friend WithEvents set4 As System.Windows.Forms.CheckBox
    Friend WithEvents set3 As System.Windows.Forms.CheckBox
    Friend WithEvents set2 As System.Windows.Forms.CheckBox
    Friend WithEvents set1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents rReset As System.Windows.Forms.Button
    Friend WithEvents rApply As System.Windows.Forms.Button
    Friend WithEvents r9 As System.Windows.Forms.CheckBox
    Friend WithEvents r7 As System.Windows.Forms.CheckBox
    Friend WithEvents r6 As System.Windows.Forms.CheckBox
    Friend WithEvents r10 As System.Windows.Forms.CheckBox
    Friend WithEvents r5 As System.Windows.Forms.CheckBox
    Friend WithEvents r4 As System.Windows.Forms.CheckBox
    Friend WithEvents r3 As System.Windows.Forms.CheckBox
    Friend WithEvents r2 As System.Windows.Forms.CheckBox
    Friend WithEvents r1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents bmReset As System.Windows.Forms.Button
    Friend WithEvents bmApply As System.Windows.Forms.Button
    Friend WithEvents bm5 As System.Windows.Forms.CheckBox
    Friend WithEvents bm8 As System.Windows.Forms.CheckBox
    Friend WithEvents bm7 As System.Windows.Forms.CheckBox
    Friend WithEvents bm6 As System.Windows.Forms.CheckBox
    Friend WithEvents bm4 As System.Windows.Forms.CheckBox
    Friend WithEvents bm3 As System.Windows.Forms.CheckBox
    Friend WithEvents bm2 As System.Windows.Forms.CheckBox
    Friend WithEvents bm1 As System.Windows.Forms.CheckBox
    Friend WithEvents Welcome As System.Windows.Forms.LinkLabel
    Friend WithEvents welcomepanel As System.Windows.Forms.Panel
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ca4 As System.Windows.Forms.CheckBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ietips As System.Windows.Forms.LinkLabel
    Friend WithEvents beinpc As System.Windows.Forms.LinkLabel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel47 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox

    Private regkey As Microsoft.Win32.RegistryKey

End Class
