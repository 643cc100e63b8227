' Declares the main window's controls, components and state: a weight text box, a serial port with
' its timer, a LAN timer, an eleven-column data set bound through BindingSource1 to grids, SQL and
' print settings, and DotNetBar menus, tabs and panels. Dispose releases the designer's component
' container before the base form cleans up. Many fields are Shared, so every Form1 instance, and
' any thread that reads them, sees the same host address, port, network stream, connection string
' and print source. The constructor runs InitializeComponent first and only then rebinds
' BindingSource1, and that order must be kept.
#Region "Imports"

Imports System.IO

#End Region


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True on an explicit Dispose call and False when the finalizer runs, so
        ' managed components are released only in the first case; components can still be Nothing
        ' when the form registered none, which is why it is checked first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths and comes after the component container, so the form's
        ' handle and child controls are torn down last; leaving it out would skip the base form's
        ' own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on these fields receive their events; assigning
    ''' a new object to such a field detaches those handlers from the old object and attaches them
    ''' to the new one.
    ''' </summary>
    Friend WithEvents TBWeight1 As System.Windows.Forms.TextBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Timer_COM As System.Windows.Forms.Timer
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    ''' <summary>
    ''' Its DataMember is set a second time in New, after InitializeComponent, and the grids that
    ''' read through it depend on that later assignment.
    ''' </summary>
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents PanelDemo As System.Windows.Forms.Panel
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelRequest As System.Windows.Forms.Panel
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents LabelRead As System.Windows.Forms.Label
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents Timer_LAN As System.Windows.Forms.Timer
    Friend WithEvents Label_F3 As System.Windows.Forms.Label
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents Label_F4 As System.Windows.Forms.Label
    Friend WithEvents Label_F2 As System.Windows.Forms.Label
    Friend WithEvents Label_F1 As System.Windows.Forms.Label
    Friend WithEvents Label_Rx3 As System.Windows.Forms.Label
    Friend WithEvents Label_Rx2 As System.Windows.Forms.Label
    Friend WithEvents Label_Rx1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RB_SqlConnection As System.Windows.Forms.RadioButton
    Private WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label_F5 As System.Windows.Forms.Label
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The grid columns from TimeStamp to Rx3 number eleven, the same count as DataColumn1 to
    ''' DataColumn11 declared above.
    ''' </summary>
    Friend WithEvents TimeStamp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents User As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents F1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents F2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents F3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents F4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents F5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rx1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rx2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rx3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents LBVersion As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem_AddonDisplay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents BT_Setup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_DebugMode As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_LogFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorEx1 As DevComponents.DotNetBar.Controls.BindingNavigatorEx
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents ButtonX_Save As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BT_Data As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_XlsExportTab As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_XlsExportSemik As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_XmlExport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_User As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_Extras As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_ServiceReset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_ServiceDelIni As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Info As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_ServiceOpenIni As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TextBoxX_F3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SwitchButton2 As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents SwitchButton1 As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents TextBoxX_F4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX_F2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX_F1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TB_Rx3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TB_Rx2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TB_Rx1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Bar3 As DevComponents.DotNetBar.Bar
    Friend WithEvents LB_Status As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LB_Connection As DevComponents.DotNetBar.LabelItem
    Friend WithEvents PanelEx_Sql As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextBoxX_F5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CBAutoMode As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_StartSql As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_Exit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_PagePreview As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BT_TablePrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RBFilterStxEtx As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents RBFilterAscii As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents RBFilterNullBytes As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents BindingNavigatorAddNewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorCountItem As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BindingNavigatorDeleteItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorMoveFirstItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorMovePreviousItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorPositionItem As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents BindingNavigatorMoveNextItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorMoveLastItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BTRequestData As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TextBoxX_DataViewer As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents DGV_SqlHost As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TB_SQLWiegelisteTableName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BindingSource_SQLWiegelist As System.Windows.Forms.BindingSource
    Friend WithEvents BT_SQLBarcode As DevComponents.DotNetBar.ButtonX
    Private WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BindingNavigatorEx2 As DevComponents.DotNetBar.Controls.BindingNavigatorEx
    Friend WithEvents BindingNavigatorAddNewItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorCountItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BindingNavigatorDeleteItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorMoveFirstItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorMovePreviousItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorPositionItem1 As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents BindingNavigatorMoveNextItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorMoveLastItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CheckBoxItem_SQLWiegelisteAktiv As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents ItemNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemText As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents Panel_SQLWiegelisteHilfe As System.Windows.Forms.Panel
    Private WithEvents Label3_ArtTextHilfe As System.Windows.Forms.Label
    Private WithEvents LabelX_ArtText As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TextBox_SKUText As DevComponents.DotNetBar.Controls.TextBoxX

#Region ": Var's"

    ''' <summary>
    ''' Holds Nothing until something assigns it, so any code that reads it before the first value
    ''' arrives must allow for Nothing.
    ''' </summary>
    Private gbWeight1 As String
    ''' <summary>
    ''' A relative name, so any file API given it resolves it against the process's current
    ''' directory, which need not be the program's folder.
    ''' </summary>
    Private gbFileName As String = "DATA.xml"
    ''' <summary>
    ''' Both counters start at zero for each new form instance, unlike the Shared fields below,
    ''' which keep their values across instances.
    ''' </summary>
    Private BlockCtr As Integer = 0
    Private ReadCtr As Integer = 0

    ''' <summary>
    ''' Shared and never initialised here, so it reads False until assigned, and every instance of
    ''' the form sees the same value.
    ''' </summary>
    Public Shared DemoVersion As Boolean 'Wert aus Config-File
    ''' <summary>
    ''' An instance field, so unlike DemoVersion each form carries its own limit, starting at 5.
    ''' </summary>
    Private MaxDemo As Integer = 5 ' Anzahl der Demo-Datensätze

    ''SQL-Tabelle
    Public Shared SQLConnectionstringNeu As String 'Connectionstring für SQL

    ''' <summary>
    ''' Shared with no initialiser, so it reads 0 until some code assigns a mode.
    ''' </summary>
    Public Shared OpenMode As Integer

    ''-----NetDimVars---------------
    Public Shared _HostIp As System.Net.IPAddress
    ''' <summary>
    ''' _HostIp stays Nothing and _HostPort stays 0 until assigned; being Shared, they form one
    ''' address and port pair for the whole process, whichever instance connects.
    ''' </summary>
    Public Shared _HostPort As Integer
    ''' <summary>
    ''' One NetworkStream is shared by the process, so every thread that reads or writes it works on
    ''' this same object; Form1.Dispose leaves it open.
    ''' </summary>
    Public Shared networkStream As System.Net.Sockets.NetworkStream

    ''' <summary>
    ''' Keeping the thread in a Shared field leaves it reachable from any instance, and after the
    ''' form that started it has been disposed.
    ''' </summary>
    Public Shared Thread_TCPCommunication As System.Threading.Thread

    ''SQLx


    '-----Data Set Zweitanzeige-----

    '-----SQLWiegeliste----

    'Erweiterung Zenrizo:

    '-----Druck-----
    Private oStringFormat As System.Drawing.StringFormat
    ''' <summary>
    ''' These StringFormat objects are not part of the components container, so the Dispose override
    ''' above does not release them.
    ''' </summary>
    Private oStringFormatComboBox As System.Drawing.StringFormat
    Private oButton As System.Windows.Forms.Button
    Private oCheckbox As System.Windows.Forms.CheckBox
    Private oComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' nTotalWidth, nRowPos and nPageNo are Short, so each holds at most 32767; a sum past that
    ''' raises OverflowException under Visual Basic's default overflow checking rather than wrapping
    ''' around.
    ''' </summary>
    Private nTotalWidth As Short
    Private nRowPos As Short
    ''' <summary>
    ''' Starts as False until the print code sets it.
    ''' </summary>
    Private NewPage As Boolean
    Private nPageNo As Short

    ''' <summary>
    ''' These print settings are Shared, so the grid to print, its header and the user name hold one
    ''' value for the whole process, and whichever instance prints reads the last values assigned.
    ''' </summary>
    Public Shared DruckQuelleDGV As System.Windows.Forms.DataGridView
    Public Shared DruckHeader As String
    Public Shared DruckUserName As String
    ''' <summary>
    ''' A Shared StreamReader keeps its file open until some code closes it; Form1.Dispose only
    ''' disposes components and does not touch it.
    ''' </summary>
    Public Shared streamToPrint As StreamReader
    Public Shared printFont As System.Drawing.Font

#End Region

    ''' <summary>
    ''' BindingSource1 is Nothing until InitializeComponent assigns it, because the field is
    ''' declared without New, so the DataMember line cannot move above that call without a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Mono binds BindingSource1 before DataSet1 holds Table1 (designer order) and leaves it on a
        ' read-only list; naming the member again, before the grids bind, binds it to Table1.
        BindingSource1.DataMember = "Table1"
    End Sub

End Class
