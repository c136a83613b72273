Partial Public Class Popup_TickerDetail
    Inherits BelbeZa.EAM.Popup_Base

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgValues As System.Windows.Forms.DataGrid
    Friend WithEvents dgLegend As System.Windows.Forms.DataGrid
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgLegend = New System.Windows.Forms.DataGrid()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgValues = New System.Windows.Forms.DataGrid()
        CType(Me.dgLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgValues, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(223, Byte), CType(191, Byte), CType(93, Byte))
        Me.btnClose.Location = New System.Drawing.Point(16, 480)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Close"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(102, Byte), CType(153, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 23)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Stock Detail Comparison"
        '
        'dgLegend
        '
        Me.dgLegend.BackColor = System.Drawing.Color.FromArgb(CType(250, Byte), CType(250, Byte), CType(237, Byte))
        Me.dgLegend.BackgroundColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(190, Byte))
        Me.dgLegend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgLegend.CaptionBackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(190, Byte))
        Me.dgLegend.CaptionFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dgLegend.CaptionVisible = False
        Me.dgLegend.CausesValidation = False
        Me.dgLegend.DataMember = ""
        Me.dgLegend.Enabled = False
        Me.dgLegend.FlatMode = True
        Me.dgLegend.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.dgLegend.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgLegend.Location = New System.Drawing.Point(16, 304)
        Me.dgLegend.Name = "dgLegend"
        Me.dgLegend.ReadOnly = True
        Me.dgLegend.Size = New System.Drawing.Size(470, 160)
        Me.dgLegend.TabIndex = 18
        Me.dgLegend.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(102, Byte), CType(153, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Values"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(102, Byte), CType(153, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Legend"
        '
        'dgValues
        '
        Me.dgValues.BackgroundColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(190, Byte))
        Me.dgValues.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgValues.CaptionVisible = False
        Me.dgValues.CausesValidation = False
        Me.dgValues.DataMember = ""
        Me.dgValues.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgValues.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgValues.Location = New System.Drawing.Point(16, 72)
        Me.dgValues.Name = "dgValues"
        Me.dgValues.ReadOnly = True
        Me.dgValues.RowHeadersVisible = False
        Me.dgValues.RowHeaderWidth = 20
        Me.dgValues.Size = New System.Drawing.Size(470, 181)
        Me.dgValues.TabIndex = 19
        '
        'Popup_TickerDetail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(530, 520)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.dgValues, Me.dgLegend, Me.btnClose, Me.Label1, Me.Label4, Me.Label2})
        Me.Name = "Popup_TickerDetail"
        Me.Text = "Ticker Detail"
        CType(Me.dgLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgValues, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
