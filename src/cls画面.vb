Namespace cls画面
    ''' <summary>Window sizes of the report preview for the screen resolution of the settings (Xml画面解像度).</summary>
    Public Class mcls画面
        ''' <summary>0: 1024×768, 1: 1280×1024, 2: 1920×1080.</summary>
        Public Pint画面解像度 As Integer
        ''' <summary>0: centred, 1: top left.</summary>
        Public PintStartPosition As Integer
        Public PintFrmWidth As Integer
        Public PintFrmHeight As Integer
        Public PintVewWidth As Integer
        Public PintVewHeight As Integer
        Public PdecZoom As Decimal

        ''' <summary>
        ''' Resolution 1 uses a 1270×990 form at zoom 1.25. Resolution 2 uses 1910×1040 at 1.5 and
        ''' opens top left. Any other value falls back to the 1010×740 layout at zoom 1.
        ''' </summary>
        Public Sub sub画面Check()
            Select Case Pint画面解像度
                Case 1
                    subSet(0, 1270, 990, 1.25D)
                Case 2
                    subSet(1, 1910, 1040, 1.5D)
                Case Else
                    subSet(0, 1010, 740, 1D)
            End Select
        End Sub

        Private Sub subSet(ByVal intStart As Integer, ByVal intWidth As Integer, ByVal intHeight As Integer, ByVal decZoom As Decimal)
            PintStartPosition = intStart
            PintFrmWidth = intWidth
            PintFrmHeight = intHeight
            ' The viewer is the form less 18 pixels of width and 24 of height; 1270×990 gives a
            ' 1252×966 viewer.
            PintVewWidth = intWidth - 18
            PintVewHeight = intHeight - 24
            PdecZoom = decZoom
        End Sub
    End Class
End Namespace
