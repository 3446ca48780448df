''' <summary>
''' Assigns a numeric string to a NumericUpDown when it lies within Minimum and Maximum, otherwise
''' falls back to Minimum.
''' </summary>
Module NumberUpDownExtensions

    <System.Runtime.CompilerServices.Extension()>
    Public Sub SetValue(nupdownCtrl As NumericUpDown, value As String)
        Dim tempval = Double.Parse(value)
        nupdownCtrl.Value = If(tempval >= Convert.ToDouble(nupdownCtrl.Minimum) _
                 And tempval <= Convert.ToDouble(nupdownCtrl.Maximum), value, nupdownCtrl.Minimum)

    End Sub


End Module
