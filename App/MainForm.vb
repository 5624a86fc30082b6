Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim Count As Integer = 0
    Dim ToolTip2 As New ToolTip
    Dim ToolTip3 As New ToolTip
    Dim ToolTip4 As New ToolTip
    Dim ToolTip5 As New ToolTip
    Dim ToolTip6 As New ToolTip
    Dim ToolTip7 As New ToolTip
    Dim ToolTip8 As New ToolTip
    Dim ToolTip9 As New ToolTip
    Dim ToolTip10 As New ToolTip
    Dim ToolTip11 As New ToolTip
    Dim ToolTip12 As New ToolTip
    Dim ToolTip13 As New ToolTip
    Dim ToolTip14 As New ToolTip
    Dim ToolTip15 As New ToolTip
    Dim ToolTip16 As New ToolTip
    Dim ToolTip17 As New ToolTip
    Dim ToolTip18 As New ToolTip
    Dim ToolTip19 As New ToolTip
    Dim ToolTip20 As New ToolTip
    Dim ToolTip21 As New ToolTip
    Dim ToolTip22 As New ToolTip
    Dim ToolTip23 As New ToolTip
    Dim ToolTip24 As New ToolTip
    Dim ToolTip25 As New ToolTip
    Dim ToolTip26 As New ToolTip
    Dim ToolTip27 As New ToolTip
    Dim ToolTip28 As New ToolTip
    Dim ToolTip29 As New ToolTip
    Dim ToolTip30 As New ToolTip
    Dim pageNb As Integer = 0
    Dim indexText As Integer = 0

    ''' <summary>
    ''' The layout must be built before any control is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, so managed components are
            ' left alone; components is Nothing if the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing the components throws, so the base form always releases its
            ' own handle and resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
