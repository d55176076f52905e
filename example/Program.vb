Imports BookCheckout

''' <summary>
''' Prints the neutral localized string and the pixel sizes of four resource bitmaps to the console,
''' then saves the shared settings.
''' </summary>
Module Program
    Sub Main()
        Console.WriteLine(LocalizedStrings.GetResourceString())
        Console.WriteLine("clothing: {0}", Resources2.clothing.Size)
        Console.WriteLine("city: {0}", Resources2.city.Size)
        Console.WriteLine("Electronics: {0}", Resources2.Electronics.Size)
        Console.WriteLine("Image4: {0}", Resources2.Image4.Size)
        BookCheckout.My.Settings.Save()
    End Sub
End Module
