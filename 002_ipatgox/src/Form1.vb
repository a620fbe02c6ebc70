' Declares part of the Form1 window: two strings, a count, five text boxes, a count box and a
' timer, all held as fields for the form's lifetime.
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'メンバー変数を定義
    Dim strToday As String
    ''' <summary>
    ''' Strings stay Nothing until assigned.
    ''' </summary>
    Dim strFromTime As String
    ''' <summary>
    ''' Double starts at 0 and can hold fractional counts.
    ''' </summary>
    Dim TimeZanCnt As Double

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls' events.
    ''' </summary>
    Friend WithEvents TextBoxC05 As TextBox
    Friend WithEvents TextBoxC04 As TextBox
    Friend WithEvents TextBoxC03 As TextBox
    Friend WithEvents TextBoxC02 As TextBox
    Friend WithEvents TextBoxC01 As TextBox
    Friend WithEvents Timer2 As Timer
    Friend WithEvents TextBox_Cnt As TextBox

End Class
