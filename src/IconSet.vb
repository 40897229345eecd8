Namespace Global
    ''' <summary>
    ''' Blank placeholder images where the program shows its icons.
    ''' </summary>
    Public Module IconSet
        ''' <summary>
        ''' Each image is a 16 by 16 bitmap with nothing drawn on it. Each one is created once for
        ''' the module and handed to every caller as the same instance, so callers must not dispose
        ''' or draw on it.
        ''' </summary>
        Public ReadOnly confirm As Image = New Bitmap(16, 16)
        Public ReadOnly cancel As Image = New Bitmap(16, 16)
        ''' <summary>
        ''' PaintCenteredIcon reads this image's Width and Height to center it in the grid's button
        ''' column, so a different size moves where it lands.
        ''' </summary>
        Public ReadOnly EditIcon As Image = New Bitmap(16, 16)
        Public ReadOnly CodeIcon As Image = New Bitmap(16, 16)
        Public ReadOnly SearchIcon As Image = New Bitmap(16, 16)
        Public ReadOnly FileIcon As Image = New Bitmap(16, 16)
        Public ReadOnly SettingsIcon As Image = New Bitmap(16, 16)
        Public ReadOnly CustomerIcon As Image = New Bitmap(16, 16)
        Public ReadOnly ProductIcon As Image = New Bitmap(16, 16)
        Public ReadOnly DatabaseIcon As Image = New Bitmap(16, 16)
        Public ReadOnly BackupIcon As Image = New Bitmap(16, 16)
        Public ReadOnly RestoreIcon As Image = New Bitmap(16, 16)
        Public ReadOnly ResetIcon As Image = New Bitmap(16, 16)
        Public ReadOnly PrintIcon As Image = New Bitmap(16, 16)
        Public ReadOnly HelpIcon As Image = New Bitmap(16, 16)
        Public ReadOnly TutorialIcon As Image = New Bitmap(16, 16)
        Public ReadOnly AboutIcon As Image = New Bitmap(16, 16)
        Public ReadOnly ContactIcon As Image = New Bitmap(16, 16)
        Public ReadOnly UpdateIcon As Image = New Bitmap(16, 16)
        Public ReadOnly ExitIcon As Image = New Bitmap(16, 16)
        Public ReadOnly CancelIcon As Image = New Bitmap(16, 16)
    End Module
End Namespace
