' Stand-in for the interop wrapper of the masked-edit ActiveX control (AxMSMask.AxMaskEdBox),
' which Mono cannot host. It is a plain TextBox with only the members the generator calls; the
' mask is kept as given and not enforced.
Namespace AxMSMask

    Public Class AxMaskEdBox
        Inherits System.Windows.Forms.TextBox
        Implements System.ComponentModel.ISupportInitialize

        ' The control's text.
        Public Property CtlText() As String
            Get
                Return Me.Text
            End Get
            Set(ByVal Value As String)
                Me.Text = Value
            End Set
        End Property

        ' Reads the selected text; setting it replaces the selection.
        Public Property SelText() As String
            Get
                Return Me.SelectedText
            End Get
            Set(ByVal Value As String)
                Me.SelectedText = Value
            End Set
        End Property

        Public Property Mask() As String = ""

        ' The saved ActiveX state; there is none to restore, so Nothing is accepted and ignored.
        Public Property OcxState() As System.Windows.Forms.AxHost.State
            Get
                Return Nothing
            End Get
            Set(ByVal Value As System.Windows.Forms.AxHost.State)
            End Set
        End Property

        Public Property ContainingControl() As System.Windows.Forms.ContainerControl

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
