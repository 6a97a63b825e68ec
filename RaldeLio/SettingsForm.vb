Imports ComponentFactory.Krypton.Toolkit

''' <summary>
''' Edits the program's one setting, the palette mode; OK keeps the choice and applies it.
''' </summary>
Public Class SettingsForm

    Private Sub SettingsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboPaletteMode.DataSource = [Enum].GetValues(GetType(PaletteModeManager))
        cboPaletteMode.SelectedItem = CType(My.Settings.PaleteModeManager, PaletteModeManager)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim manager As New KryptonManager
        manager.GlobalPaletteMode = CType(cboPaletteMode.SelectedItem, PaletteModeManager)
        My.Settings.PaleteModeManager = CInt(manager.GlobalPaletteMode)
        My.Settings.Save()
    End Sub

End Class
