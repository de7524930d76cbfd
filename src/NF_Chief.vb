' Declares the child controls and a few constants for a Windows Forms window whose
' designer-generated partial class holds text, masked, combo, date and label fields. The
' WithEvents declarations let handlers in any part of this partial class attach to these controls
' with Handles clauses. The constants mix two kinds of value: Windows edit-control message codes
' and per-block maximum line counts. A single unsaved-change flag completes the shared form state.
Option Infer Off
Option Strict On
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NF_Chief
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents coCMILTraitGd As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Although the cb prefix suggests a combo box, cbCTeam is a TextBox, as are cbCTEAMDN1 through
    ''' cbCTEAMDN3, so only TextBox members apply to them.
    ''' </summary>
    Friend WithEvents cbCTeam As System.Windows.Forms.TextBox
    Friend WithEvents tbCTraitBlockNum6 As System.Windows.Forms.TextBox
    Friend WithEvents lblCommentError16 As System.Windows.Forms.Label
    Friend WithEvents tbCTeamTraitDn As System.Windows.Forms.TextBox
    Friend WithEvents tbCTraitBlockDn6 As System.Windows.Forms.TextBox
    Friend WithEvents tbCTraitBlockTitle6 As System.Windows.Forms.TextBox
    Friend WithEvents cbCTEAMDN3 As System.Windows.Forms.TextBox
    Friend WithEvents cbCTEAMDN2 As System.Windows.Forms.TextBox
    Friend WithEvents cbCTEAMDN1 As System.Windows.Forms.TextBox
    Friend WithEvents coCTEAMTraitGd As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents mbCSummaryRank As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbCSummaryRankOf As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents coCIndPromRecom As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents mbCIndTraitAvg As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' Despite its tb prefix, tbCSumGrpAvg is a MaskedTextBox, so its Text follows the mask rather
    ''' than free input.
    ''' </summary>
    Friend WithEvents tbCSumGrpAvg As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mbCRSCA As System.Windows.Forms.MaskedTextBox
    Friend WithEvents coCRSGrade As System.Windows.Forms.ComboBox
    Friend WithEvents dteCFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbCMbrGrade As System.Windows.Forms.TextBox
    Friend WithEvents tbCParent As System.Windows.Forms.TextBox
    Friend WithEvents tbCCounselerMI As System.Windows.Forms.TextBox
    Friend WithEvents tbCCounselerFI As System.Windows.Forms.TextBox
    Friend WithEvents tbCCounseler As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbCRSAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblBlock51DSN As System.Windows.Forms.Label
    Friend WithEvents lblBlock51Phone As System.Windows.Forms.Label
    ''' <summary>
    ''' The lblCommentError numbers are not contiguous: 1, 4, 7, 10, 13 and 19 are not declared
    ''' here, so code that builds these names from an index must skip the gaps.
    ''' </summary>
    Friend WithEvents lblCommentError21 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError20 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError18 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError17 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError15 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError14 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError12 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError11 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError9 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError8 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError6 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError5 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError3 As System.Windows.Forms.Label
    Friend WithEvents lblCommentError2 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label

    ' Declare private constants for the maximum number of lines that will fit into a comments block
    ' on a report form.
    Private Const EM_LINEINDEX As Integer = &HBB

    ''' <summary>
    ''' Like EM_LINEINDEX (&amp;HBB) above, this is a standard Windows edit-control message code,
    ''' not a line limit. 186 is &amp;HBA, which asks a multiline edit box for its line count.
    ''' </summary>
    Private Const EM_GETLINECOUNT As Integer = 186 '&HBA
    ''' <summary>
    ''' These five limits count text lines per comment block, from 2 for recommendations and trait
    ''' comments up to 6 for chief comments.
    ''' </summary>
    Private Const achievementsLineMax As Integer = 3
    Private Const dutiesLineMax As Integer = 4
    Private Const recommendLineMax As Integer = 2
    Private Const traitCommentLineMax As Integer = 2
    Private Const chiefCommentLineMax As Integer = 6
    ''' <summary>
    ''' A class-level Dim is Private, and this Boolean starts as False until code in the class sets
    ''' it.
    ''' </summary>
    Dim DataHasChanged As Boolean

End Class
