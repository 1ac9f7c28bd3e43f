Namespace My.Resources

    'Reads the images of My Project/Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Master_Mind.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property blueGemstone() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blueGemstone"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blueGemstoneTransparency() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blueGemstoneTransparency"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fourRight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fourRight"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fourWrong() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fourWrong"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property greenGemstone() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("greenGemstone"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property greenGemstoneTransparency() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("greenGemstoneTransparency"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MasterMind() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MasterMind"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property oneRight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("oneRight"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property oneRightoneWrong() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("oneRightoneWrong"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property oneRightthreeWrong() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("oneRightthreeWrong"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property oneRighttwoWrong() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("oneRighttwoWrong"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property oneWrong() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("oneWrong"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property orangeGemstone() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("orangeGemstone"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property orangeGemstoneTransparency() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("orangeGemstoneTransparency"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PegCover() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PegCover"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic0001Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic0001Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic0002Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic0002Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic0003Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic0003Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic0004Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic0004Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic001Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic001Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic002Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic002Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic003Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic003Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic004Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic004Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic005Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic005Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic006Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic006Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic007Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic007Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic008Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic008Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic01Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic01Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic01FeltGreen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic01FeltGreen"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic01FeltGreenGlow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic01FeltGreenGlow"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic02Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic02Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic02FeltYellow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic02FeltYellow"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic02FeltYellowGlow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic02FeltYellowGlow"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic03Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic03Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic03FeltOrange() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic03FeltOrange"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic03FeltOrangeGlow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic03FeltOrangeGlow"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic04Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic04Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic04FeltBlue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic04FeltBlue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic04FeltBlueGlow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic04FeltBlueGlow"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic05Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic05Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic05FeltPink() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic05FeltPink"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic05FeltPinkGlow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic05FeltPinkGlow"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic06Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic06Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic06FeltRed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic06FeltRed"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic06FeltRedGlow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic06FeltRedGlow"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic07Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic07Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic08Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic08Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic09Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic09Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic10Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic10Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic11Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic11Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic12Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic12Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic13Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic13Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic14Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic14Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic15Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic15Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic16Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic16Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic17Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic17Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic18Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic18Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic19Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic19Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic20Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic20Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic21Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic21Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic22Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic22Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic23Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic23Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic24Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic24Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic25Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic25Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic26Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic26Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic27Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic27Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic28Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic28Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic29Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic29Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic30Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic30Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic31Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic31Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic32Dent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic32Dent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picFelt1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("picFelt1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picFelt2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("picFelt2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picFelt3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("picFelt3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picFelt4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("picFelt4"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picFelt5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("picFelt5"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picFelt6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("picFelt6"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pinkGemstone() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pinkGemstone"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pinkGemstoneTransparency() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pinkGemstoneTransparency"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property redGemstone() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("redGemstone"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property redGemstoneTransparency() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("redGemstoneTransparency"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SolutionCover() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SolutionCover"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property threeRight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("threeRight"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property threeRightoneWrong() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("threeRightoneWrong"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property threeWrong() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("threeWrong"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property twoRight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("twoRight"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property twoRightoneWront() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("twoRightoneWront"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property twoRighttwoWrong() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("twoRighttwoWrong"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property twoWrong() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("twoWrong"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property yellowGemstone() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("yellowGemstone"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property yellowGemstoneTransparency() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("yellowGemstoneTransparency"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
