''' <summary>
''' Window that shows the glued sheet; the tests reach it as the default form instance kept in
''' My.Forms.
''' </summary>
Public Class FormPreview

End Class
