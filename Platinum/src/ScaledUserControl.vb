''' <summary>
''' Base of the setup panels hosted on the screens. Under Mono a form that scales itself to its font
''' moves a hosted user control but leaves its size alone, expecting the control to have scaled
''' itself; the control did so before the form's designer code set its size back, so the panel
''' keeps its designer size while its contents grow, and its Update and Refresh buttons fall outside
''' it. Scaling the size along with the location puts them back; where the size is already asked
''' for this changes nothing.
''' </summary>
Public Class ScaledUserControl
    Inherits System.Windows.Forms.UserControl

    Protected Overrides Sub ScaleControl(ByVal factor As System.Drawing.SizeF, ByVal specified As System.Windows.Forms.BoundsSpecified)
        MyBase.ScaleControl(factor, specified Or System.Windows.Forms.BoundsSpecified.Size)
    End Sub
End Class
