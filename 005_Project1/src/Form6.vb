' Declares the designer components and private state fields of a partial Windows Forms form; since
' Dim fields are private, only other parts of this class read or write them.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
Partial Friend Class Form6
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public MainMenu1 As System.Windows.Forms.MainMenu
#End Region
	''' <summary>
	''' Shared fields hold one value for the whole class, not one per form object.
	''' </summary>
	Private Shared m_vb6FormDefInstance As Form6
	Private Shared m_InitializingDefInstance As Boolean
	Dim fpmod As Integer
	Dim capcnvfnm As String
	Dim capcnvfnmdir As String
	Dim caplibsw As Integer
	Dim caphedrec As CAPEDITRECINF
	Dim caplibkn As Integer
	Dim capwbfmt As tagBITMAPINFOHEADER
	Dim capwsize As Integer
	''' <summary>
	''' With no bounds given, this array stays Nothing until assigned or sized with ReDim, as does
	''' wkbf.
	''' </summary>
	Dim capwbpt() As Byte
	Dim capbfmt As Integer
	Dim wkbf() As Byte
	Dim capprgday As String
	Dim imagsw As Integer
	Dim timecnt As Integer
	Dim timemax As Integer
	Dim imgfsw As Integer
	Dim fstrm As FileStream
	Dim hstrm As FileStream
	Const bmapfnm As String = "capeditvbw1.bmp"
End Class
