Imports System.Globalization
Imports BookCheckout
Imports Xunit

''' <summary>
''' Checks that the localized text stays "Book Checkout" under both the neutral and fr-FR cultures,
''' that all four bitmaps are 16 by 16 under either culture, and that My.Settings is the
''' synchronized MySettings.Default instance. Culture is shared state that every later lookup reads,
''' so each test that changes it resets it to Nothing in a Finally block, even when an assertion
''' fails.
''' </summary>
Public Class JobTests
    <Fact>
    Public Sub LocalizedStringFallsBackToNeutralText()
        Assert.Equal("Book Checkout", LocalizedStrings.GetResourceString())
        LocalizedStrings.Culture = New CultureInfo("fr-FR")
        Try
            Assert.Equal("Book Checkout", LocalizedStrings.GetResourceString())
        Finally
            LocalizedStrings.Culture = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub ResourcesReturnPlaceholderBitmaps()
        Try
            For Each lookupCulture In {Nothing, New CultureInfo("fr-FR")}
                Resources2.Culture = lookupCulture
                For Each image In {Resources2.clothing, Resources2.city, Resources2.Electronics, Resources2.Image4}
                    Assert.Equal(New Drawing.Size(16, 16), image.Size)
                Next
            Next
        Finally
            Resources2.Culture = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub SettingsAreTheSharedSynchronizedDefault()
        Assert.Same(BookCheckout.My.MySettings.Default, BookCheckout.My.Settings)
        Assert.True(BookCheckout.My.Settings.IsSynchronized)
        BookCheckout.My.Settings.Save()
    End Sub
End Class
