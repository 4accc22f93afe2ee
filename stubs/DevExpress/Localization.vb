' Stand-in for DevExpress localization: the grid, print preview and editor localizers. Each has
' a settable shared Active localizer, an English default and shared GetString; the numbers of
' the identifiers are those of the cases in mdDevExpress whose Turkish text fits them.

Namespace DevExpress.XtraGrid.Localization

    Public Enum GridStringId
        ColumnViewExceptionMessage = 1
        WindowErrorCaption = 21
        MenuFooterSumFormat = 28
        MenuFooterCountFormat = 31
    End Enum

    ''' <summary>Grid texts; the texts the grid shows come from Active.</summary>
    Public Class GridLocalizer
        Private Shared current As GridLocalizer

        Public Shared Property Active As GridLocalizer
            Get
                If current Is Nothing Then current = CreateDefaultLocalizer()
                Return current
            End Get
            Set(ByVal value As GridLocalizer)
                current = value
            End Set
        End Property

        Public Shared Function CreateDefaultLocalizer() As GridLocalizer
            Return New GridLocalizer
        End Function

        Public Shared Function GetString(ByVal id As GridStringId) As String
            Return Active.GetLocalizedString(id)
        End Function

        ''' <summary>The English text of id.</summary>
        Public Overridable Function GetLocalizedString(ByVal id As GridStringId) As String
            Select Case id
                Case GridStringId.ColumnViewExceptionMessage : Return "Do you want to correct the value?"
                Case GridStringId.WindowErrorCaption : Return "Error"
                Case GridStringId.MenuFooterSumFormat : Return "SUM={0:0.##}"
                Case GridStringId.MenuFooterCountFormat : Return "{0}"
            End Select
            Return ""
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraPrinting.Localization

    ''' <summary>
    ''' Preview texts. Members the footers name take the number of the case whose text fits the
    ''' name ([Sayfa #] 246, [Sayfa # / #] 247, [Baskı Tarihi] 248, [Baskı Saati] 249,
    ''' [Kullanıcı] 250); PageInfo_StartOf, PageInfo_PageExpression and
    ''' MarginalHeader_CompanyTitle fit no text and take the number of the footer place they
    ''' fill (the date and time places of the other footers).
    ''' </summary>
    Public Enum PreviewStringId
        PreviewForm_Caption = 6
        TB_Print = 10
        TB_ZoomIn = 18
        TB_ZoomOut = 20
        TB_FirstPage = 26
        TB_PreviousPage = 28
        TB_NextPage = 30
        TB_LastPage = 32
        TB_ClosePreview = 38
        SB_PageInfo = 88
        SB_ZoomFactor = 89
        PageInfo_Page = 246
        PageInfo_PageNumberOfTotal = 247
        PageInfo_PageXOfY = 247
        PageInfo_PageDate = 248
        RibbonPreview_Pages_PrintingDate = 248
        PageInfo_StartOf = 248
        MarginalHeader_CompanyTitle = 248
        PageInfo_PageTime = 249
        PageInfo_Time = 249
        PageInfo_PageExpression = 249
        MarginalHeader_UserNameTitle = 250
        MarginalHeader_UserTitle = 250
    End Enum

    ''' <summary>Preview texts; the texts the preview shows come from Active.</summary>
    Public Class PreviewLocalizer
        Private Shared current As PreviewLocalizer

        Public Shared Property Active As PreviewLocalizer
            Get
                If current Is Nothing Then current = CreateDefaultLocalizer()
                Return current
            End Get
            Set(ByVal value As PreviewLocalizer)
                current = value
            End Set
        End Property

        Public Shared Function CreateDefaultLocalizer() As PreviewLocalizer
            Return New PreviewResLocalizer
        End Function

        Public Shared Function GetString(ByVal id As PreviewStringId) As String
            Return Active.GetLocalizedString(id)
        End Function

        ''' <summary>The English text of id (by number, as members share numbers).</summary>
        Public Overridable Function GetLocalizedString(ByVal id As PreviewStringId) As String
            Select Case CInt(id)
                Case 6 : Return "Print Preview"
                Case 10 : Return "Print"
                Case 18 : Return "Zoom In"
                Case 20 : Return "Zoom Out"
                Case 26 : Return "First Page"
                Case 28 : Return "Previous Page"
                Case 30 : Return "Next Page"
                Case 32 : Return "Last Page"
                Case 38 : Return "Close Preview"
                Case 88 : Return "Page {0} of {1}"
                Case 89 : Return "Zoom:"
                Case 92 : Return "{0} of {1}"
                Case 112 : Return "No printers installed!"
                Case 246 : Return "[Page #]"
                Case 247 : Return "[Page # of Pages #]"
                Case 248 : Return "[Date Printed]"
                Case 249 : Return "[Time Printed]"
                Case 250 : Return "[User Name]"
            End Select
            Return ""
        End Function
    End Class

    Public Class PreviewResLocalizer
        Inherits PreviewLocalizer
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum StringId
        PercentFormat = 293
    End Enum

    ''' <summary>Editor texts; the texts the editors show come from Active.</summary>
    Public Class Localizer
        Private Shared current As Localizer

        Public Shared Property Active As Localizer
            Get
                If current Is Nothing Then current = CreateDefaultLocalizer()
                Return current
            End Get
            Set(ByVal value As Localizer)
                current = value
            End Set
        End Property

        Public Shared Function CreateDefaultLocalizer() As Localizer
            Return New Localizer
        End Function

        Public Shared Function GetString(ByVal id As StringId) As String
            Return Active.GetLocalizedString(id)
        End Function

        ''' <summary>The English text of id.</summary>
        Public Overridable Function GetLocalizedString(ByVal id As StringId) As String
            Select Case id
                Case StringId.PercentFormat : Return "{0}%"
            End Select
            Return ""
        End Function
    End Class

End Namespace
