<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThang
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmThang))
        Me.Dataset11 = New RenvaTra.Dataset1
        Me.CalendarCtr = New RenvaTra.UCCalendar
        Me.ScriptControl1 = New AxMSScriptControl.AxScriptControl
        CType(Me.Dataset11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScriptControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dataset11
        '
        Me.Dataset11.DataSetName = "Dataset1"
        Me.Dataset11.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CalendarCtr
        '
        Me.CalendarCtr.BackColor = System.Drawing.SystemColors.Control
        Me.CalendarCtr.Cursor = System.Windows.Forms.Cursors.Default
        Me.CalendarCtr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalendarCtr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalendarCtr.Location = New System.Drawing.Point(0, 0)
        Me.CalendarCtr.Name = "CalendarCtr"
        Me.CalendarCtr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalendarCtr.SelectedDate = New Date(2009, 8, 23, 17, 28, 18, 718)
        Me.CalendarCtr.Size = New System.Drawing.Size(820, 590)
        Me.CalendarCtr.TabIndex = 0
        '
        'ScriptControl1
        '
        Me.ScriptControl1.Enabled = True
        Me.ScriptControl1.Location = New System.Drawing.Point(391, 276)
        Me.ScriptControl1.Name = "ScriptControl1"
        Me.ScriptControl1.OcxState = CType(resources.GetObject("ScriptControl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ScriptControl1.Size = New System.Drawing.Size(38, 38)
        Me.ScriptControl1.TabIndex = 7
        '
        'frmThang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 590)
        Me.Controls.Add(Me.ScriptControl1)
        Me.Controls.Add(Me.CalendarCtr)
        Me.Name = "frmThang"
        Me.Text = "RenvaTra"
        CType(Me.Dataset11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScriptControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CalendarCtr As RenvaTra.UCCalendar
    Friend WithEvents Dataset11 As RenvaTra.Dataset1
    Public WithEvents ScriptControl1 As AxMSScriptControl.AxScriptControl

End Class
