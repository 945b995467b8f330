' Stand-in for the MicroFour.StrataFrame framework (Windows Forms part), which cannot be had here.
' The controls are the plain Windows Forms ones with the designer's properties; nothing binds.
Namespace UI.Windows.Forms

    Public Class StandardForm
        Inherits System.Windows.Forms.Form

        Public Property PrimaryBusinessObject As Business.BusinessLayer
    End Class

    Public Class Label
        Inherits System.Windows.Forms.Label

        Public Property IgnoreManageReadOnlyState As Boolean
        Public Property ParentContainer As System.Windows.Forms.ContainerControl
    End Class

    Public Class Textbox
        Inherits System.Windows.Forms.TextBox

        Public Property BindingEditable As Boolean
        Public Property BusinessObjectEvaluated As Boolean
    End Class

    Public Class Button
        Inherits System.Windows.Forms.Button

        Public Property ParentContainer As System.Windows.Forms.ContainerControl
    End Class

End Namespace
