' Stand-in for the MS Script Control, an ActiveX control that cannot be had here (there is no COM).
' No script runs in this program: the forms only host the control and hand it to LayThongTin.
' Like the real control it is hidden at run time.
Namespace Global.AxMSScriptControl

    Public Class AxScriptControl
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Sub New()
            Visible = False
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
