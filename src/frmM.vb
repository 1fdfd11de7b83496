' Holds the form's state as fields only: numbers, flags, text and small counters that other parts
' of frmM or other classes read and write directly, since nearly all are Public. No logic runs
' here, and every field starts at its type's default (0, False, Nothing or Chr(0)) until some
' other code assigns it.
Imports System.Net
Imports System.ComponentModel

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmM
    Inherits System.Windows.Forms.Form

#Region "Инициализация"

    Public v1 As Double
    ''' <summary>
    ''' A Char, so its unset value is Chr(0) rather than an empty string.
    ''' </summary>
    Public op As Char
    Public sep As String
    ''' <summary>
    ''' In VB.NET the trailing As Byte applies to all five names, so each holds 0 to 255, and
    ''' assigning a larger or negative value raises an OverflowException under default overflow
    ''' checking.
    ''' </summary>
    Public VRound, VRound2, VR3, VR4, VR5 As Byte
    ''' <summary>
    ''' Despite the names, these and the NumericUpDown fields below are plain Boolean and Byte
    ''' values, not controls, so setting them changes nothing on screen.
    ''' </summary>
    Public CheckBox1 As Boolean
    Public CheckBox2 As Boolean
    Public CheckBox3 As Boolean
    Public CheckBox4 As Boolean
    Public NumericUpDown1 As Byte
    Public NumericUpDown2 As Byte
    Public NumericUpDown3 As Byte
    Public NumericUpDown4 As Byte
    Public CheckBox5 As Boolean
    Public CheckBox6 As Boolean
    Public CheckBox7 As Boolean
    Public cbAutostart As Boolean
    Public cbCheckUpdate As Boolean
    Public cbDontStartPage As Boolean
    Public cbCopyResultString As Boolean
    Public cbDontEnterFiz As Boolean
    Public nudStringCalcLimit As Byte
    Public nudStringCalcRound As Byte
    Public cbSaveValute As Boolean
    Public nudValuteRound As Byte
    Public cbSelectPopValute As Boolean
    Public cbShowCountryIcons As Boolean
    Public cbActivCreditHelper As Boolean
    Public cbSaveFinance As Boolean

    ''' <summary>
    ''' As on the earlier line, all four names here are Byte.
    ''' </summary>
    Public SaveIn, SaveGeo, SaveConv, SaveFin As Byte
    ''' <summary>
    ''' SaveCbConv0 through SaveCbConv40 make 41 separate Byte fields rather than an array, so code
    ''' touching them must name each one.
    ''' </summary>
    Public SaveCbConv0 As Byte
    Public SaveCbConv1 As Byte
    Public SaveCbConv2 As Byte
    Public SaveCbConv3 As Byte
    Public SaveCbConv4 As Byte
    Public SaveCbConv5 As Byte
    Public SaveCbConv6 As Byte
    Public SaveCbConv7 As Byte
    Public SaveCbConv8 As Byte
    Public SaveCbConv9 As Byte
    Public SaveCbConv10 As Byte
    Public SaveCbConv11 As Byte
    Public SaveCbConv12 As Byte
    Public SaveCbConv13 As Byte
    Public SaveCbConv14 As Byte
    Public SaveCbConv15 As Byte
    Public SaveCbConv16 As Byte
    Public SaveCbConv17 As Byte
    Public SaveCbConv18 As Byte
    Public SaveCbConv19 As Byte
    Public SaveCbConv20 As Byte
    Public SaveCbConv21 As Byte
    Public SaveCbConv22 As Byte
    Public SaveCbConv23 As Byte
    Public SaveCbConv24 As Byte
    Public SaveCbConv25 As Byte
    Public SaveCbConv26 As Byte
    Public SaveCbConv27 As Byte
    Public SaveCbConv28 As Byte
    Public SaveCbConv29 As Byte
    Public SaveCbConv30 As Byte
    Public SaveCbConv31 As Byte
    Public SaveCbConv32 As Byte
    Public SaveCbConv33 As Byte
    Public SaveCbConv34 As Byte
    Public SaveCbConv35 As Byte
    Public SaveCbConv36 As Byte
    Public SaveCbConv37 As Byte
    Public SaveCbConv38 As Byte
    Public SaveCbConv39 As Byte
    Public SaveCbConv40 As Byte

    ''' <summary>
    ''' Fifteen Byte fields, numbered 0 to 14, separate from the SaveCbConv set.
    ''' </summary>
    Public SaveCbFilterConv0 As Byte
    Public SaveCbFilterConv1 As Byte
    Public SaveCbFilterConv2 As Byte
    Public SaveCbFilterConv3 As Byte
    Public SaveCbFilterConv4 As Byte
    Public SaveCbFilterConv5 As Byte
    Public SaveCbFilterConv6 As Byte
    Public SaveCbFilterConv7 As Byte
    Public SaveCbFilterConv8 As Byte
    Public SaveCbFilterConv9 As Byte
    Public SaveCbFilterConv10 As Byte
    Public SaveCbFilterConv11 As Byte
    Public SaveCbFilterConv12 As Byte
    Public SaveCbFilterConv13 As Byte
    Public SaveCbFilterConv14 As Byte

    Public SaveFinValute As Byte

    ''' <summary>
    ''' These strings stay Nothing until assigned, so callers must allow for Nothing before using
    ''' them.
    ''' </summary>
    Public aVersion As String
    Public aDate As String
    Public aDownload As String
    Public aNews1title As String
    Public aNews1link As String
    Public aNews2title As String
    Public aNews2link As String
    Public aNews3title As String
    Public aNews3link As String
    Public aVideo1title As String
    Public aVideo1link As String
    Public aVideo1desc As String
    Public aVideo1cover As String

    ''' <summary>
    ''' Private, so unlike its neighbours it is reachable only from frmM's own code.
    ''' </summary>
    Private TConv As Byte

    Public YourVers As String
    Public AdvPerc As Double

#End Region

    ''' <summary>
    ''' Stays Nothing until some code assigns a container.
    ''' </summary>
    Private components As IContainer

End Class
