<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmZoomedLiveChart
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.UC_LiveChart_V11 = New NorreNor.UC_LiveChart_V1()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.UC_LiveChart_V11)
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(953, 414)
        '
        'UC_LiveChart_V11
        '
        Me.UC_LiveChart_V11.chrtEnum = Common.Globals.MyChartType.All
        Me.UC_LiveChart_V11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V11.intStatusFilter = New Long?(CType(0L, Long))
        Me.UC_LiveChart_V11.intVoucherFilter = New Long?(CType(0L, Long))
        Me.UC_LiveChart_V11.intYearFilter = New Long?(CType(0L, Long))
        Me.UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.BarChart
        Me.UC_LiveChart_V11.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V11.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_V11.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V11.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V11.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Default_DefaultSplitLine_Except3
        Me.UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Yearly
        Me.UC_LiveChart_V11.LC_YNameFilter = "Name"
        Me.UC_LiveChart_V11.Location = New System.Drawing.Point(1, 1)
        Me.UC_LiveChart_V11.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V11.Name = "UC_LiveChart_V11"
        Me.UC_LiveChart_V11.ShowEnlarge = True
        Me.UC_LiveChart_V11.ShowSwitch = True
        Me.UC_LiveChart_V11.Size = New System.Drawing.Size(951, 412)
        Me.UC_LiveChart_V11.TabIndex = 0
        '
        'frmZoomedLiveChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(953, 456)
        Me.Name = "frmZoomedLiveChart"
        Me.TopMost = True
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UC_LiveChart_V11 As UC_LiveChart_V1
End Class
