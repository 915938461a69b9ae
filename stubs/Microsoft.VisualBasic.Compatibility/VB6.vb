' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library), which is not to
' be had on Mono. It holds only the members that MCHE calls.
Namespace VB6

    Public Module Support
        ''' <summary>
        ''' VB6's Format, handed on to the Visual Basic runtime's own.
        ''' </summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            Return Strings.Format(Expression, Style)
        End Function
    End Module

    ''' <summary>
    ''' A VB6 control array of PictureBoxes: each control is kept under its index.
    ''' </summary>
    Public Class PictureBoxArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly Items As New Dictionary(Of Short, PictureBox)

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal Item As PictureBox, ByVal Index As Short)
            Items(Index) = Item
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
