''' <summary>
''' Centres a form over its parent by switching to manual placement and offsetting it by half of
''' each size difference.
''' </summary>
Module FormExtension
    <System.Runtime.CompilerServices.Extension>
    Public Sub CenterParent(ByRef form As Form, ByRef parent As Form)
        form.StartPosition = FormStartPosition.Manual
        form.Location = New System.Drawing.Point(
            parent.Location.X + ((parent.Size.Width - form.Size.Width) / 2),
            parent.Location.Y + ((parent.Size.Height - form.Size.Height) / 2))
    End Sub

End Module
