Option Strict Off
Option Explicit On
''' <summary>
''' DefInstance hands out one shared form and builds a new one once the stored form has been
''' disposed, so callers can keep using frmAbout.DefInstance after OkBtn has closed it.
''' </summary>
Friend Class frmAbout
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		' The constructor stores itself as the shared form only while DefInstance is building it,
		' so a form made directly with New never replaces the stored one.
		If m_vb6FormDefInstance Is Nothing And m_InitializingDefInstance Then
			m_vb6FormDefInstance = Me
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmAbout
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmAbout
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmAbout()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 

	Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Both labels come from the assembly's info; AboutTests expect "Version " followed by the
		' assembly's Version.
		lblTitle.Text = My.Application.Info.Title
		lblVersion.Text = "Version " & My.Application.Info.Version.ToString
	End Sub

	Private Sub OkBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OkBtn.Click
		Me.Close()
	End Sub
End Class
