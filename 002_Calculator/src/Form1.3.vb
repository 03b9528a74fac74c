Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each WithEvents field reattaches its Handles-clause handlers when reassigned, so a
    ''' replacement control must be assigned to the field to receive them.
    ''' </summary>
    Public WithEvents _lblSyntaxDescrip_20 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_21 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_22 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_23 As System.Windows.Forms.Label
    Public WithEvents _fraSyntax_5 As System.Windows.Forms.GroupBox
    Public WithEvents _lblSyntax_25 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_26 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_24 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_25 As System.Windows.Forms.Label
    Public WithEvents fraTrig As System.Windows.Forms.GroupBox
    Public WithEvents _lblSyntax_5 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_6 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_28 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_31 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_30 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_31 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_32 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_29 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_27 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_33 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_26 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_33 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_19 As System.Windows.Forms.Label

#End Region


End Class
