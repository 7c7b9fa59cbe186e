' Declares the controls and form-level state of a Windows Forms receipt preview form. The fields
' cover labels, a panel and a picture box (several named with a Dup prefix), two print document
' and print dialog pairs, a font dialog and a background worker. Alongside them sit fee, total and
' balance amounts, image bytes, three credential strings, a bitmap and a GDI BitBlt import.
Imports System.ComponentModel
Imports System.Deployment.Application
Imports System.Web.HttpUtility
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Drawing
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMonthlyReceiptPreview
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method with a Handles clause on these controls receive their events.
    ''' </summary>
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents lblDupContact As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblDupLocation As System.Windows.Forms.Label
    Friend WithEvents picDupLogo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so these controls may be touched only from the UI
    ''' thread.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents lblDupBalance As System.Windows.Forms.Label
    Friend WithEvents lblDupSchoolName As System.Windows.Forms.Label
    Friend WithEvents Label29 As Label
    Friend WithEvents PrintDocument2 As Printing.PrintDocument
    Friend WithEvents PrintDialog2 As PrintDialog
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintDocument1 As Drawing.Printing.PrintDocument
    Friend WithEvents FontDialog1 As FontDialog

    Dim newID As Integer
    ''' <summary>
    ''' Declared without bounds, Fees is Nothing until ReDim or assignment, so indexing it first
    ''' throws.
    ''' </summary>
    Dim Fees(,) As Decimal
    Dim TotalBillDue As Decimal
    Dim bytBLOBData() As Byte
    ''' <summary>
    ''' Holds a single Byte, not an array.
    ''' </summary>
    Dim imgDataNew As Byte
    Dim Balance As Decimal

    Private Password As String
    Private UserName As String
    Private SenderName As String

    ''' <summary>
    ''' Bitmap wraps an unmanaged GDI+ image, released only by Dispose or finalization.
    ''' </summary>
    Private formImage As Bitmap
    Private el As ErrorLogger

    ''' <summary>
    ''' Copies a pixel rectangle between device contexts using the raster operation in dwRop; a DC
    ''' taken from Graphics.GetHdc must be returned with ReleaseHdc.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long

End Class
