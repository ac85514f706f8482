' Declares the form's controls and components as fields of a partial class, so the rest of the
' class can reach each one by name. All but two fields are Friend WithEvents, which lets methods
' in the class bind to their events through Handles clauses. Those bindings move to the new object
' whenever a field is assigned again. The fields include menu items and separators, two context
' menus, buttons, combo boxes, labels, text boxes, tab pages, a list box, a status strip with
' three labels and a timer. The only public field holds a nested ClockPanel and is declared
' without WithEvents.
Imports System.Runtime.CompilerServices
Imports System.Drawing.Color

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as the IContainer interface rather than a concrete class; being Private and without
    ''' WithEvents, it is reachable only inside this class, including its other partial parts, and
    ''' no Handles clause can bind to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' Because menu item fields carry WithEvents, a Handles clause on one of them, for example on
    ''' its Click event, stays attached even if the field is later set to a different item.
    ''' </summary>
    Friend WithEvents KalendarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MesecToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AprToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JunToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JulToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SepToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OctToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NovToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DecToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GodinaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToDayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop, so a Tick
    ''' handler may update these controls directly without marshalling; Tick is raised only while
    ''' the timer is enabled.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OtherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeyofYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PraznicibgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A context menu strip is a standalone strip, not a child of a menu bar; it opens on
    ''' right-click only for controls whose ContextMenuStrip property is set to it.
    ''' </summary>
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuShowThisSaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuThemesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStandartTopicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuTopic1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuTopic2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents ClockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The order in which the tab pages are declared here has no effect on the order of their tabs
    ''' on screen, which follows the order they are added to a tab control's TabPages collection.
    ''' </summary>
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents CityList1 As System.Windows.Forms.ComboBox
    Friend WithEvents CityList2 As System.Windows.Forms.ComboBox
    Friend WithEvents TimeZone1 As System.Windows.Forms.Label
    Friend WithEvents TimeZone2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Labelfile As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDateCreate As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtShowIn As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents EraseButton As System.Windows.Forms.Button
    Friend WithEvents AppButton As System.Windows.Forms.Button
    Friend WithEvents SetHour As System.Windows.Forms.ComboBox
    Friend WithEvents SetMin As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each of the three status labels has its own field, so its Text can be set directly without
    ''' indexing into the strip's Items collection.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MnuScreenSaverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the second context menu strip field; the field names alone do not fix which control
    ''' it is attached to.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuFullToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuTranspToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSFullToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSTranspToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Unlike the controls above, this field is Public and has no WithEvents: code outside the
    ''' assembly can read or replace it, and its events can only be handled through AddHandler,
    ''' since no Handles clause can bind to them.
    ''' </summary>
    Public clock As Form1.ClockPanel

End Class
