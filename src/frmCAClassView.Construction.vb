Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form

    REM CourseList v2, 15/08/2017
    REM Display course list for one class/course.

    'Required by the Windows Form Designer

    REM Modules v2.
    REM ErrorLogger
    Dim el As New ErrorLogger

    REM ==========================================================================================================================================================
    REM Populate und Position Subject 1-9
    REM ==========================================================================================================================================================

    REM ---------------------------------------------------------------------------------------------------------------------------------------
    REM Position Arrays: Arraysize
    REM ---------------------------------------------------------------------------------------------------------------------------------------
    REM This creates 9 Grids with dimensions 1,1. They are used to display student names. The grids are resized in the next step dynamically.
    REM Subject 1
    Dim PositionArraySubject1(0, 0) As Object
    REM Subject 2
    Dim PositionArraySubject2(0, 0) As Object
    REM Subject 3
    Dim PositionArraySubject3(0, 0) As Object
    REM Subject 4
    Dim PositionArraySubject4(0, 0) As Object
    REM Subject 5
    Dim PositionArraySubject5(0, 0) As Object
    REM Subject 6
    Dim PositionArraySubject6(0, 0) As Object
    REM Subject 7
    Dim PositionArraySubject7(0, 0) As Object
    REM Subject 8
    Dim PositionArraySubject8(0, 0) As Object
    REM Subject 9
    Dim PositionArraySubject9(0, 0) As Object

    REM ==========================================================================================================================================================

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even when disposing the components throws,
        ' so the form's own resources are still released.
        Try
            ' Components are released only on an explicit Dispose call, not from the finalizer,
            ' where they may already be finalized. The Nothing check covers a form with no
            ' designer components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This is called on every path and after the components are released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
