''' <summary>
''' Values of vg_lingua, the language chosen in the software settings (ComboBox1 index + 1, see
''' ConfigHelper.getSelectedLinguaString). The code only tests for Italian.
''' </summary>
Public Enum Lingue
    ITA = 1
End Enum
