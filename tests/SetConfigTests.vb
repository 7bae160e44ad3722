''' <summary>
''' SetConfigData, the reader of the machine configurations, on the spare setup 14 that ReadConfig
''' leaves empty.
''' </summary>
Public Class SetConfigTests

    <Fact>
    Public Sub ReaderSkipsCommentsCutsValuesCapsRowsAndStopsAtEnd()
        Run(Sub()
                Fresh()
                SetConfig.SetConfigData(String.Join(vbLf,
                    "' comment", "/ MAIN.Title=Slash", "[MAIN.Title=Bracket]", "  ' MAIN.Title=Indented",
                    "MAIN.Title=X=Y", "no key here", "MAIN=1",
                    "DATA1.name=Row 'trailing comment", "DATA1.enable=1",
                    "DATA1.ratio=7,6,5,4,3,2,1,0", "DATA1.counter=1,0,1",
                    "BONUS_DATA1.counter=1,1,1,1,1,1", "BONUS_DATA1.name=B1",
                    "END", "MAIN.Title=After"), 14)
                Assert.Equal("X", SetConfig.TitleN(14))
                Assert.Equal("Row", SetConfig.ItemNameN(14, 0))
                Assert.Equal(1, SetConfig.RateEnableN(14, 0))
                Assert.Equal({7.0, 6, 5, 4, 3, 2, 0}, Enumerable.Range(0, 7).Select(Function(j) SetConfig.PROBN(14, 0, j)))
                Assert.Equal("B1", SetConfig.BItemNameN(14, 0))

                SetConfig.ChangeData(14)
                Assert.Equal({1, 0, 1, 0, 0, 0}, Enumerable.Range(0, 6).Select(Function(j) Forms.Main.MixYaku(0, j)))
                Assert.Equal({1, 1, 1}, Enumerable.Range(0, 3).Select(Function(j) Forms.SubMain.MixYaku(0, j)))
            End Sub)
    End Sub

    <Fact>
    Public Sub ReaderEndsAtABlankLineOrABadNumberKeepingWhatCameBefore()
        SetConfig.SetConfigData("MAIN.Title=Kept" & vbLf & "" & vbLf & "DATA1.name=Lost", 14)
        Assert.Equal("Kept", SetConfig.TitleN(14))
        Assert.Equal("BONUS", SetConfig.ItemNameN(14, 0))

        SetConfig.SetConfigData("DATA1.name=Kept" & vbLf & "DATA1.ratio=1,x,3" & vbLf & "DATA2.name=Lost", 14)
        Assert.Equal("KatiKati", SetConfig.TitleN(14))
        Assert.Equal("Kept", SetConfig.ItemNameN(14, 0))
        Assert.Equal(1.0, SetConfig.PROBN(14, 0, 0))
        Assert.Equal(0.0, SetConfig.PROBN(14, 0, 1))
        Assert.Equal("BIG", SetConfig.ItemNameN(14, 1))
    End Sub
End Class
