' Declares a Windows Forms form's controls (text boxes, check boxes, labels, group boxes and a
' combo box) and the public fields that other code reads and writes. Controls are Friend
' WithEvents, so handlers can attach with Handles clauses. The fields have no initializers here,
' so arrays start as Nothing, Long fields as zero and Boolean fields as False.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class mitefc
    Inherits System.Windows.Forms.Form

    'Windows窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBoxShunJianShangHaiB As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxWaJuePiLaoB As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxShangHaiXiShouB As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxShengMingTiShengB As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDimension As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxExp As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents LabelLevel As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBoxExp As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxBaoJi As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxGeDang As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxGeDang As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBaoJi As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKuoZhan As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxKuoZhan As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxShouBei As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxShouBei As System.Windows.Forms.TextBox

    '悦之剑开关
    Public YueZhuXue As Boolean
    '数据数组
    Public myData() As Byte
    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until assigned or ReDim'd, and indexing it
    ''' before then throws.
    ''' </summary>
    Public myHex() As String
    '位置
    Public i_Day As Long
    ''' <summary>
    ''' Long is 64-bit, so each of these position values is well beyond Integer range.
    ''' </summary>
    Public i_Damage As Long
    Public i_Slot1 As Long
    Public i_SubType As Long
    Public i_End As Long
    Public i_Begin As Long
    Public i_Ench As Long
    Public i_Protein As Long
    Public i_Phyto As Long
    Public i_X As Long
    Public i_Y As Long
    Public i_Z As Long
    Public i_TangNiaoBing As Long
    Public i_V1 As Long
    Public i_V2 As Long
    Public i_V3 As Long
    Public i_WalkSpeed As Long
    ''' <summary>
    ''' The only array among the position fields, so it needs ReDim before any element is set.
    ''' </summary>
    Public i_Yaoshui() As Long
    Public i_Inventory As Long
    ''' <summary>
    ''' Three separate String arrays, each Nothing until it is assigned.
    ''' </summary>
    Public myE1() As String
    Public myE2() As String
    Public myE3() As String
    Public i_PosNow As Long
    Public i_Dimension As Long
    Public i_Exp As Long

    '按钮按下的情况
    Public strBUTTONClick As String
    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Public bln_EnNum As Boolean

End Class
