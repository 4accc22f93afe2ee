' Declares program-wide state as public module fields that any code can read or write unqualified;
' nothing here sets them, so each starts at its Visual Basic default.
Imports System.Windows.Forms

Module mdDeclarations

    Public acikFormSayisi As Integer
    ''' <summary>
    ''' Upper bound 1 gives two slots, indices 0 and 1.
    ''' </summary>
    Public acikForm(1) As Form
    Public aktifForm As Form
    Public connProvider As String
    Public connProviderType As String
    Public connString As String
    Public connStringLang As String
    Public strLogoFile As String

    Public cmError As Boolean
    Public rcpNewRow As Boolean
    Public rcpOKpressed As Boolean
    Public rcpCompID As Long
    Public rcpCompAmount As Single
    Public rcpCompCode As String
    Public rcpCompName As String
    Public rcpPercentDigit As Integer
    Public rcpPrepDigit As Integer

    Public lang(1) As String
    Public defLang As Integer
    Public langCount As Long
End Module
