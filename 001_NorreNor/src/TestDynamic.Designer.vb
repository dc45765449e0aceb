<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestDynamic
    Inherits NorreNor.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UC_LiveChart_V11 = New UC_LiveChart_V1()
        Me.CtrCustomField1 = New NorreNor.ctrCustomField()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.UC_LiveChart_V11)
        Me.Guna2Panel1.Controls.Add(Me.CtrCustomField1)
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(929, 375)
        '
        'UC_LiveChart_V11
        '
        Me.UC_LiveChart_V11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UC_LiveChart_V11.chrtEnum = Common.Globals.MyChartType.None
        Me.UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.Column
        Me.UC_LiveChart_V11.LC_IsMoneyFilter = Common.Globals.BooleanEnum.Yes
        Me.UC_LiveChart_V11.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.ChartType
        Me.UC_LiveChart_V11.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V11.Location = New System.Drawing.Point(24, 6)
        Me.UC_LiveChart_V11.Name = "UC_LiveChart_V11"
        Me.UC_LiveChart_V11.Size = New System.Drawing.Size(877, 344)
        Me.UC_LiveChart_V11.TabIndex = 1
        '
        'CtrCustomField1
        '
        Me.CtrCustomField1.BackColor = System.Drawing.Color.White
        Me.CtrCustomField1.blnSucessOperation = False
        Me.CtrCustomField1.intCaseCode = Nothing
        Me.CtrCustomField1.intCaseTypeCode = Nothing
        Me.CtrCustomField1.Location = New System.Drawing.Point(601, 0)
        Me.CtrCustomField1.lst_Custom_Build_Data = Nothing
        Me.CtrCustomField1.lstCase_CustomField_Data = Nothing
        Me.CtrCustomField1.lstOrginalCase_CustomField_Data = Nothing
        Me.CtrCustomField1.Name = "CtrCustomField1"
        Me.CtrCustomField1.Size = New System.Drawing.Size(316, 46)
        Me.CtrCustomField1.TabIndex = 0
        '
        'TestDynamic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(929, 417)
        Me.Name = "TestDynamic"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UC_LiveChart_V11 As UC_LiveChart_V1
    Friend WithEvents CtrCustomField1 As ctrCustomField
End Class
