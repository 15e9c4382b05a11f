''' <summary>
''' The texts and constants that PagePrincipale reads: where the row count starts and how it grows,
''' the separator between the fields of a record, and the messages shown to the user.
''' </summary>
Public Module AppStrings
    ' The first row gets index 0 and each new row the next one, so count is always the row's index.
    Public Const StartIndex As Integer = 0
    Public Const Increment As Integer = 1
    ' The unit separator, a control character that a typed site, user or password does not hold.
    Public Const Separator As String = ChrW(31)

    Public Const SavedMessage As String = "Les données ont été sauvegardées."
    Public Const SaveChangesQuestion As String = "Des modifications ne sont pas sauvegardées. Voulez-vous les sauvegarder ?"
    Public Const NoSelectionMessage As String = "Veuillez d'abord sélectionner une ligne."
    Public Const UrlCopiedMessage As String = "L'Url a été copiée dans le presse papier."
    Public Const UserNameCopiedMessage As String = "Le nom d'utilisateur a été copié dans le presse papier."
    Public Const PasswordCopiedMessage As String = "Le mot de passe a été copié dans le presse papier."
    Public Const OpenFailedMessage As String = "Impossible d'ouvrir ce fichier : le mot de passe est incorrect ou le chemin est inutilisable."
End Module
