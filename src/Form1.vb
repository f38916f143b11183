' Holds the form's state: a Tengun and a Digi value for each of year, month, day and time, each
' kept as text and as a Short, plus a two-dimensional string table.
Option Explicit On
Option Strict Off

Imports System.Threading
Imports System.Drawing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

#Region "Fortune_Telling"
    Private yearTengun As String
    Private yearDigi As String
    Private monthTengun As String
    Private monthDigi As String
    Private dayTengun As String
    Private dayDigi As String
    Private timeTengun As String
    Private timeDigi As String
    Private yearTengunNum As Short
    Private yearDigiNum As Short
    Private monthTengunNum As Short
    Private monthDigiNum As Short
    Private dayTengunNum As Short
    Private dayDigiNum As Short
    Private timeTengunNum As Short
    Private timeDigiNum As Short
    ''' <summary>
    ''' jieQi is declared with rank two but no bounds, so it stays Nothing until an array is
    ''' assigned to it.
    ''' </summary>
    Private jieQi(,) As String
#End Region


End Class
