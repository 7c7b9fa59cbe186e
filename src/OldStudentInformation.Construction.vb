' Sets up the old-student information form: the constructor builds its designer controls, and
' Dispose frees the designer components before the base form cleans up.
Imports System.ComponentModel
Imports System
Imports System.Data.SqlClient
Imports DataGridViewAutoFilter
Imports System.Net.Mail

Partial Public Class OldStudentInformation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private el As New ErrorLogger
    Private StudentBindingSource As New BindingSource
    Private connectionString As String = My.Settings.DBConnection
    Private strlist As New List(Of String)
    Private NewBind As Boolean = True
    ''' <summary>
    ''' Holds the same My.Settings.DBConnection value as connectionString; both are read when the
    ''' form is constructed.
    ''' </summary>
    Private connectString As String = My.Settings.DBConnection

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
            ' Placed in Finally so the base form is still disposed if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
