''' <summary>
''' Holds only constants: three client window sizes and, for each mastery-page control, a width and
''' height or Double factors. A factor is a divisor, so a ClientSize width divided by X, or a height
''' divided by Y, gives that control's quotient at that size. Controls whose place depends on the
''' screen nest ChampionSelect, ChampionSelectNew and Menu structures. For the name field and both
''' buttons, the ChampionSelect ones split again into Small, Medium and Large, and the branch picked
''' must match the ClientSize used as the dividend. Const members are read through the type names,
''' so no instances are needed.
''' </summary>
Public Module ClientControls
    ''' <summary>
    ''' Every size has a 1.6 aspect ratio: 1024 / 640 = 1152 / 720 = 1440 / 900.
    ''' </summary>
    Public Class ClientSize
        ''' <summary>
        ''' These dimensions are the dividends for every factor below, and a factor from one size's
        ''' structure only lines up with the same size here.
        ''' </summary>
        Public Structure Small
            Public Const Width As Integer = 1024
            Public Const Height As Integer = 640
        End Structure
        Public Structure Medium
            Public Const Width As Integer = 1152
            Public Const Height As Integer = 720
        End Structure
        Public Structure Large
            Public Const Width As Integer = 1440
            Public Const Height As Integer = 900
        End Structure
    End Class

    Public Class ClientMasteryNode
        ''' <summary>
        ''' The sizes are all 16:10, so X and Y give equal quotients at each size: 1024 / 25.6 = 640
        ''' / 16 = 40, and at Large both give 56.25.
        ''' </summary>
        Public Const X As Double = 25.6
        ''' <summary>
        ''' Medium gives 1152 / 25.6 = 720 / 16 = 45, so one pair of factors serves all three sizes.
        ''' </summary>
        Public Const Y As Double = 16
    End Class


    Public Class ClientMasteryPageNameInputField
        ''' <summary>
        ''' Fixed Integer sizes with no per-size variants, unlike the Double factors below.
        ''' </summary>
        Public Const Width As Integer = 165
        Public Const Height As Integer = 20

        ''' <summary>
        ''' Each X and Y here divides the matching ClientSize width or height: Small gives 1024 /
        ''' 9.142857142857142 = 112 and 640 / 3.2 = 200, Medium gives 132 and 150, Large gives 70
        ''' and 225.
        ''' </summary>
        Public Structure ChampionSelect
            Public Structure Small
                Public Const X As Double = 9.142857142857142
                Public Const Y As Double = 3.2
            End Structure

            Public Structure Medium
                Public Const X As Double = 8.727272727272727
                Public Const Y As Double = 4.8
            End Structure

            Public Structure Large
                Public Const X As Double = 20.571428571428573
                Public Const Y As Double = 4
            End Structure
        End Structure

        Public Structure ChampionSelectNew
            Public Structure Small
                Public Const X As Double = 9.142857142857142
                ''' <summary>
                ''' X is the same as in ChampionSelect, but Y gives a different quotient: 640 / Y =
                ''' 93 instead of 200; Medium gives 720 / 4.8979591836734695 = 147 instead of 150.
                ''' </summary>
                Public Const Y As Double = 6.881720430107527
            End Structure

            Public Structure Medium
                Public Const X As Double = 8.727272727272727
                Public Const Y As Double = 4.8979591836734695
            End Structure

            Public Structure Large
                Public Const X As Double = 20.571428571428573
                ''' <summary>
                ''' Not every quotient is whole: 900 / 5.538461538461538 = 162.5.
                ''' </summary>
                Public Const Y As Double = 5.538461538461538
            End Structure
        End Structure

        ''' <summary>
        ''' Menu has one pair with no size variants; it divides Small evenly (1024 / X = 98, 640 / Y
        ''' = 204) but not Medium (1152 / X = 110.25).
        ''' </summary>
        Public Structure Menu
            Public Const X As Double = 10.448979591836734
            Public Const Y As Double = 3.1372549019607843
        End Structure
    End Class

    Public Class ClientMasteryTree
        ''' <summary>
        ''' At Small, 1024 / Width = 220 and 640 / Height = 380.
        ''' </summary>
        Public Const Width As Double = 4.654545454545454
        ''' <summary>
        ''' The size scales with the window: Medium gives 1152 / Width = 247.5 and 720 / Height =
        ''' 427.5, and Large gives 309.375 and 534.375.
        ''' </summary>
        Public Const Height As Double = 1.6842105263157894

        Structure ChampionSelect
            ''' <summary>
            ''' Small gives 1024 / X = 290 and 640 / Y = 160, while Menu below gives 275 and 195.
            ''' </summary>
            Public Const X As Double = 3.5310344827586206
            Public Const Y As Double = 4
        End Structure

        ''' <summary>
        ''' Holds the same values as ChampionSelect, but the two are separate constants and must be
        ''' edited separately.
        ''' </summary>
        Structure ChampionSelectNew
            Public Const X As Double = 3.5310344827586206
            Public Const Y As Double = 4
        End Structure

        Structure Menu
            Public Const X As Double = 3.7236363636363636
            Public Const Y As Double = 3.282051282051282
        End Structure
    End Class

    Public Class ClientReturnPointsButton
        ''' <summary>
        ''' ClientSaveMasteriesButton uses the same 175 by 25 Width and Height.
        ''' </summary>
        Public Const Width As Integer = 175
        Public Const Height As Integer = 25

        Structure ChampionSelect

            Structure Small
                ''' <summary>
                ''' Small gives 640 / Y = 260; Medium gives 1152 / 7.944827586206896 = 145 and 720 /
                ''' 2.4 = 300; Large gives 85 and 290.
                ''' </summary>
                Public Const X As Double = 8.533333333333333
                Public Const Y As Double = 2.4615384615384617
            End Structure

            Structure Medium
                Public Const X As Double = 7.944827586206896
                Public Const Y As Double = 2.4
            End Structure

            Structure Large
                Public Const X As Double = 16.941176470588236
                Public Const Y As Double = 3.103448275862069
            End Structure
        End Structure

        Structure ChampionSelectNew

            Structure Small
                Public Const X As Double = 8.533333333333333
                ''' <summary>
                ''' Only Y differs from ChampionSelect: Small gives 640 / 2.56 = 250, Medium 270,
                ''' and Large 900 / 3.0508474576271185 = 295.
                ''' </summary>
                Public Const Y As Double = 2.56
            End Structure

            Structure Medium
                Public Const X As Double = 7.944827586206896
                Public Const Y As Double = 2.6666666666666665
            End Structure

            Structure Large
                Public Const X As Double = 16.941176470588236
                Public Const Y As Double = 3.0508474576271185
            End Structure
        End Structure

        Structure Menu
            ''' <summary>
            ''' Small gives 1024 / X = 105 and 640 / Y = 325; ClientSaveMasteriesButton.Menu shares
            ''' this X.
            ''' </summary>
            Public Const X As Double = 9.752380952380953
            Public Const Y As Double = 1.9692307692307693
        End Structure
    End Class

    Public Class ClientSaveMasteriesButton
        Public Const Width As Integer = 175
        Public Const Height As Integer = 25

        Structure ChampionSelect
            Public Structure Small
                Public Const X As Double = 8.533333333333333
                ''' <summary>
                ''' Small gives 640 / Y = 265, which is 5 more than the return button's 260; Medium
                ''' also gives 265, and Large gives 285.
                ''' </summary>
                Public Const Y As Double = 2.4150943396226414
            End Structure

            Public Structure Medium
                Public Const X As Double = 7.944827586206896
                Public Const Y As Double = 2.7169811320754715
            End Structure

            Public Structure Large
                Public Const X As Double = 16.941176470588236
                Public Const Y As Double = 3.1578947368421053
            End Structure
        End Structure

        Public Structure ChampionSelectNew
            Public Structure Small
                ''' <summary>
                ''' Only Small differs from the ChampionSelect X: 1024 / 10.24 = 100, against 1024 /
                ''' 8.533333333333333 = 120.
                ''' </summary>
                Public Const X As Double = 10.24
                Public Const Y As Double = 2.9767441860465116
            End Structure

            Public Structure Medium
                Public Const X As Double = 7.944827586206896
                ''' <summary>
                ''' Medium and Large keep the ChampionSelect X; their Y factors give 720 /
                ''' 2.903225806451613 = 248 and 900 / 3.4615384615384617 = 260, and the Small Y
                ''' gives 215.
                ''' </summary>
                Public Const Y As Double = 2.903225806451613
            End Structure

            Public Structure Large
                Public Const X As Double = 16.941176470588236
                Public Const Y As Double = 3.4615384615384617
            End Structure
        End Structure

        Public Structure Menu
            Public Const X As Double = 9.752380952380953
            ''' <summary>
            ''' 640 / 2.1333333333333333 = 300, which is 25 less than the ClientReturnPointsButton
            ''' Menu quotient.
            ''' </summary>
            Public Const Y As Double = 2.1333333333333333
        End Structure
    End Class
End Module
