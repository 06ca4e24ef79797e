' Partial UserControl part that holds the designer-generated cleanup, six context menu fields and
' one Japanese calendar instance for the control.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Partial Public Class TalriTro : Inherits System.Windows.Forms.UserControl
#Region " Windows フォーム デザイナで生成されたコード "

    'UserControl がコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components container
        ' throws.
        Try
            ' Contained components are released only on an explicit Dispose call, not when
            ' disposing is False as on the finalizer path.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents _CMS_AM As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _CMS_Cal As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _CMS_Day As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _CMS_Gen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _CMS_Plus As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _CMS_Time As System.Windows.Forms.ContextMenuStrip
#End Region

#Region "Member variable"
    ''' <summary>
    ''' One Japanese-era calendar is created per control instance and kept as a field for the
    ''' control's lifetime.
    ''' </summary>
    Private JCal As New System.Globalization.JapaneseCalendar   '和暦
#End Region

#Region "Additional Events"

#End Region

End Class
