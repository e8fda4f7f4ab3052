' Manages a form that keeps one shared default instance, reached through DefInstance, which builds
' a new one when none exists or the old one is disposed. A constructed instance claims that slot
' only if the slot is empty and it is the start-up form. The OK button re-enables frmgwiu's
' default instance and closes this form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class ImportForm
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			' The DefInstance getter raises this flag around its own constructor call, so the
			' instance it builds stores itself here.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As ImportForm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As ImportForm
		Get
			' A disposed instance is replaced, so the getter hands back a form that has not been
			' disposed.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ImportForm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Private Sub OkBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OkBtn.Click
		frmgwiu.DefInstance.Enabled = True
		Me.Close()
	End Sub
	
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
