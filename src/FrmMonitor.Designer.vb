<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMonitor
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMonitor))
        Me.SidePanel1 = New DevExpress.XtraEditors.SidePanel()
        Me.Reproductor1 = New AxWMPLib.AxWindowsMediaPlayer()
        CType(Me.Reproductor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SidePanel1
        '
        Me.SidePanel1.Location = New System.Drawing.Point(0, 538)
        Me.SidePanel1.Name = "SidePanel1"
        Me.SidePanel1.Size = New System.Drawing.Size(813, 33)
        Me.SidePanel1.TabIndex = 1
        Me.SidePanel1.Text = "SidePanel1"
        '
        'Reproductor1
        '
        Me.Reproductor1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Reproductor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Reproductor1.Enabled = True
        Me.Reproductor1.Location = New System.Drawing.Point(0, 0)
        Me.Reproductor1.Name = "Reproductor1"
        Me.Reproductor1.OcxState = CType(resources.GetObject("Reproductor1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Reproductor1.Size = New System.Drawing.Size(813, 571)
        Me.Reproductor1.TabIndex = 2
        '
        'FrmMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 571)
        Me.Controls.Add(Me.SidePanel1)
        Me.Controls.Add(Me.Reproductor1)
        Me.Name = "FrmMonitor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmMonitor"
        CType(Me.Reproductor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SidePanel1 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents Reproductor1 As AxWMPLib.AxWindowsMediaPlayer
End Class
