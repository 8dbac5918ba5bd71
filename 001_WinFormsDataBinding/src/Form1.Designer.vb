<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtDatumSplatnosti = New System.Windows.Forms.DateTimePicker()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.FakturaViewModelBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.FakturaViewModelBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Dátum splatnosti"
        '
        'dtDatumSplatnosti
        '
        Me.dtDatumSplatnosti.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FakturaViewModelBindingSource, "DatumSplatnosti", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "d"))
        Me.dtDatumSplatnosti.Location = New System.Drawing.Point(15, 25)
        Me.dtDatumSplatnosti.Name = "dtDatumSplatnosti"
        Me.dtDatumSplatnosti.Size = New System.Drawing.Size(141, 20)
        Me.dtDatumSplatnosti.TabIndex = 2
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(15, 64)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(57, 17)
        Me.lblInfo.TabIndex = 4
        Me.lblInfo.Text = "Label3"
        '
        'FakturaViewModelBindingSource
        '
        Me.FakturaViewModelBindingSource.DataSource = GetType(WinFormsDataBinding.ViewModel.FakturaViewModel)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(485, 242)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtDatumSplatnosti)
        Me.Name = "Form1"
        Me.Text = "Faktúra"
        CType(Me.FakturaViewModelBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtDatumSplatnosti As System.Windows.Forms.DateTimePicker
    Friend WithEvents FakturaViewModelBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblInfo As System.Windows.Forms.Label

End Class
