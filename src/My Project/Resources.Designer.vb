Namespace My.Resources

    ''' <summary>
    ''' The images of Resources.resx: the tick that marks a default value and the waste bin.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("EigeneUhr.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ok_16_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok_16_16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Papierkorb() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Papierkorb"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
