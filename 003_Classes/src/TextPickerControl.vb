Imports System.Windows.Forms

''' <summary>
''' The base of the pickers (UserControl2, UserControl3, UserBranches). Mono reads CreateParams,
''' and with it Text, whenever a control's bounds change (a picker's list opening or closing);
''' ReadingCreateParams lets the Text getters skip their side effects during that read.
''' </summary>
Public Class TextPickerControl
    Inherits UserControl
    Protected ReadingCreateParams As Boolean = False
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            ReadingCreateParams = True
            Try
                Return MyBase.CreateParams
            Finally
                ReadingCreateParams = False
            End Try
        End Get
    End Property
End Class
