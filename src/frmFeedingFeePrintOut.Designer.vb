<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFeedingFeePrintOut
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 238.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 203.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 221.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 230.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel60, 4, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel59, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel58, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel57, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel56, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel55, 4, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel54, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel53, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel52, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel51, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel50, 4, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel49, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel48, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel47, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel46, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel45, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel44, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel43, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel42, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel41, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel40, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel39, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel38, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel37, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel36, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel35, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel34, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel33, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel32, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel31, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel30, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel29, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel28, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel27, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel26, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel25, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel24, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel23, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel22, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel21, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel20, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel19, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel18, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel17, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel16, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel15, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel14, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel13, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel12, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1090, 626)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(232, 43)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(241, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(197, 43)
        Me.Panel2.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(444, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(215, 43)
        Me.Panel3.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(665, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(224, 43)
        Me.Panel4.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(895, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(192, 43)
        Me.Panel5.TabIndex = 4
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 52)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(232, 51)
        Me.Panel6.TabIndex = 5
        '
        'Panel7
        '
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(241, 52)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(197, 51)
        Me.Panel7.TabIndex = 6
        '
        'Panel8
        '
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(444, 52)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(215, 51)
        Me.Panel8.TabIndex = 7
        '
        'Panel9
        '
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(665, 52)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(224, 51)
        Me.Panel9.TabIndex = 8
        '
        'Panel10
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(895, 52)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(192, 51)
        Me.Panel10.TabIndex = 9
        '
        'Panel11
        '
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(3, 109)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(232, 49)
        Me.Panel11.TabIndex = 10
        '
        'Panel12
        '
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(241, 109)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(197, 49)
        Me.Panel12.TabIndex = 11
        '
        'Panel13
        '
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(444, 109)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(215, 49)
        Me.Panel13.TabIndex = 12
        '
        'Panel14
        '
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(665, 109)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(224, 49)
        Me.Panel14.TabIndex = 13
        '
        'Panel15
        '
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(895, 109)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(192, 49)
        Me.Panel15.TabIndex = 14
        '
        'Panel16
        '
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(3, 164)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(232, 48)
        Me.Panel16.TabIndex = 15
        '
        'Panel17
        '
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(241, 164)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(197, 48)
        Me.Panel17.TabIndex = 16
        '
        'Panel18
        '
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(444, 164)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(215, 48)
        Me.Panel18.TabIndex = 17
        '
        'Panel19
        '
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(665, 164)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(224, 48)
        Me.Panel19.TabIndex = 18
        '
        'Panel20
        '
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(895, 164)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(192, 48)
        Me.Panel20.TabIndex = 19
        '
        'Panel21
        '
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(3, 218)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(232, 47)
        Me.Panel21.TabIndex = 20
        '
        'Panel22
        '
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(241, 218)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(197, 47)
        Me.Panel22.TabIndex = 21
        '
        'Panel23
        '
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(444, 218)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(215, 47)
        Me.Panel23.TabIndex = 22
        '
        'Panel24
        '
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel24.Location = New System.Drawing.Point(665, 218)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(224, 47)
        Me.Panel24.TabIndex = 23
        '
        'Panel25
        '
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel25.Location = New System.Drawing.Point(895, 218)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(192, 47)
        Me.Panel25.TabIndex = 24
        '
        'Panel26
        '
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel26.Location = New System.Drawing.Point(3, 271)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(232, 45)
        Me.Panel26.TabIndex = 25
        '
        'Panel27
        '
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel27.Location = New System.Drawing.Point(241, 271)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(197, 45)
        Me.Panel27.TabIndex = 26
        '
        'Panel28
        '
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel28.Location = New System.Drawing.Point(444, 271)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(215, 45)
        Me.Panel28.TabIndex = 27
        '
        'Panel29
        '
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel29.Location = New System.Drawing.Point(665, 271)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(224, 45)
        Me.Panel29.TabIndex = 28
        '
        'Panel30
        '
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel30.Location = New System.Drawing.Point(895, 271)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(192, 45)
        Me.Panel30.TabIndex = 29
        '
        'Panel31
        '
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel31.Location = New System.Drawing.Point(3, 322)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(232, 50)
        Me.Panel31.TabIndex = 30
        '
        'Panel32
        '
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel32.Location = New System.Drawing.Point(241, 322)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(197, 50)
        Me.Panel32.TabIndex = 31
        '
        'Panel33
        '
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel33.Location = New System.Drawing.Point(444, 322)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(215, 50)
        Me.Panel33.TabIndex = 32
        '
        'Panel34
        '
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel34.Location = New System.Drawing.Point(665, 322)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(224, 50)
        Me.Panel34.TabIndex = 33
        '
        'Panel35
        '
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel35.Location = New System.Drawing.Point(895, 322)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(192, 50)
        Me.Panel35.TabIndex = 34
        '
        'Panel36
        '
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel36.Location = New System.Drawing.Point(3, 378)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(232, 42)
        Me.Panel36.TabIndex = 35
        '
        'Panel37
        '
        Me.Panel37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel37.Location = New System.Drawing.Point(241, 378)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(197, 42)
        Me.Panel37.TabIndex = 36
        '
        'Panel38
        '
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel38.Location = New System.Drawing.Point(444, 378)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(215, 42)
        Me.Panel38.TabIndex = 37
        '
        'Panel39
        '
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel39.Location = New System.Drawing.Point(665, 378)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(224, 42)
        Me.Panel39.TabIndex = 38
        '
        'Panel40
        '
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel40.Location = New System.Drawing.Point(895, 378)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(192, 42)
        Me.Panel40.TabIndex = 39
        '
        'Panel41
        '
        Me.Panel41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel41.Location = New System.Drawing.Point(3, 426)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(232, 55)
        Me.Panel41.TabIndex = 40
        '
        'Panel42
        '
        Me.Panel42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel42.Location = New System.Drawing.Point(241, 426)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(197, 55)
        Me.Panel42.TabIndex = 41
        '
        'Panel43
        '
        Me.Panel43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel43.Location = New System.Drawing.Point(444, 426)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(215, 55)
        Me.Panel43.TabIndex = 42
        '
        'Panel44
        '
        Me.Panel44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel44.Location = New System.Drawing.Point(665, 426)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(224, 55)
        Me.Panel44.TabIndex = 43
        '
        'Panel45
        '
        Me.Panel45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel45.Location = New System.Drawing.Point(895, 426)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(192, 55)
        Me.Panel45.TabIndex = 44
        '
        'Panel46
        '
        Me.Panel46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel46.Location = New System.Drawing.Point(3, 487)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(232, 47)
        Me.Panel46.TabIndex = 45
        '
        'Panel47
        '
        Me.Panel47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel47.Location = New System.Drawing.Point(241, 487)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(197, 47)
        Me.Panel47.TabIndex = 46
        '
        'Panel48
        '
        Me.Panel48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel48.Location = New System.Drawing.Point(444, 487)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(215, 47)
        Me.Panel48.TabIndex = 47
        '
        'Panel49
        '
        Me.Panel49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel49.Location = New System.Drawing.Point(665, 487)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(224, 47)
        Me.Panel49.TabIndex = 48
        '
        'Panel50
        '
        Me.Panel50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel50.Location = New System.Drawing.Point(895, 487)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(192, 47)
        Me.Panel50.TabIndex = 49
        '
        'Panel51
        '
        Me.Panel51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel51.Location = New System.Drawing.Point(3, 540)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(232, 43)
        Me.Panel51.TabIndex = 50
        '
        'Panel52
        '
        Me.Panel52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel52.Location = New System.Drawing.Point(241, 540)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(197, 43)
        Me.Panel52.TabIndex = 51
        '
        'Panel53
        '
        Me.Panel53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel53.Location = New System.Drawing.Point(444, 540)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(215, 43)
        Me.Panel53.TabIndex = 52
        '
        'Panel54
        '
        Me.Panel54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel54.Location = New System.Drawing.Point(665, 540)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(224, 43)
        Me.Panel54.TabIndex = 53
        '
        'Panel55
        '
        Me.Panel55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel55.Location = New System.Drawing.Point(895, 540)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(192, 43)
        Me.Panel55.TabIndex = 54
        '
        'Panel56
        '
        Me.Panel56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel56.Location = New System.Drawing.Point(3, 589)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(232, 34)
        Me.Panel56.TabIndex = 55
        '
        'Panel57
        '
        Me.Panel57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel57.Location = New System.Drawing.Point(241, 589)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(197, 34)
        Me.Panel57.TabIndex = 56
        '
        'Panel58
        '
        Me.Panel58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel58.Location = New System.Drawing.Point(444, 589)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(215, 34)
        Me.Panel58.TabIndex = 57
        '
        'Panel59
        '
        Me.Panel59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel59.Location = New System.Drawing.Point(665, 589)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(224, 34)
        Me.Panel59.TabIndex = 58
        '
        'Panel60
        '
        Me.Panel60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel60.Location = New System.Drawing.Point(895, 589)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(192, 34)
        Me.Panel60.TabIndex = 59
        '
        'frmFeedingFeePrintOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1090, 626)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmFeedingFeePrintOut"
        Me.Text = "frmFeedingFeePrintOut"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel60 As Panel
    Friend WithEvents Panel59 As Panel
    Friend WithEvents Panel58 As Panel
    Friend WithEvents Panel57 As Panel
    Friend WithEvents Panel56 As Panel
    Friend WithEvents Panel55 As Panel
    Friend WithEvents Panel54 As Panel
    Friend WithEvents Panel53 As Panel
    Friend WithEvents Panel52 As Panel
    Friend WithEvents Panel51 As Panel
    Friend WithEvents Panel50 As Panel
    Friend WithEvents Panel49 As Panel
    Friend WithEvents Panel48 As Panel
    Friend WithEvents Panel47 As Panel
    Friend WithEvents Panel46 As Panel
    Friend WithEvents Panel45 As Panel
    Friend WithEvents Panel44 As Panel
    Friend WithEvents Panel43 As Panel
    Friend WithEvents Panel42 As Panel
    Friend WithEvents Panel41 As Panel
    Friend WithEvents Panel40 As Panel
    Friend WithEvents Panel39 As Panel
    Friend WithEvents Panel38 As Panel
    Friend WithEvents Panel37 As Panel
    Friend WithEvents Panel36 As Panel
    Friend WithEvents Panel35 As Panel
    Friend WithEvents Panel34 As Panel
    Friend WithEvents Panel33 As Panel
    Friend WithEvents Panel32 As Panel
    Friend WithEvents Panel31 As Panel
    Friend WithEvents Panel30 As Panel
    Friend WithEvents Panel29 As Panel
    Friend WithEvents Panel28 As Panel
    Friend WithEvents Panel27 As Panel
    Friend WithEvents Panel26 As Panel
    Friend WithEvents Panel25 As Panel
    Friend WithEvents Panel24 As Panel
    Friend WithEvents Panel23 As Panel
    Friend WithEvents Panel22 As Panel
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Panel19 As Panel
    Friend WithEvents Panel18 As Panel
    Friend WithEvents Panel17 As Panel
    Friend WithEvents Panel16 As Panel
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
End Class
