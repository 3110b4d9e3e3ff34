' Main window of the program: a panel of navigation buttons that either fills the window as a home
' screen of large tiles or docks to the left as a narrow sidebar, with each button opening one
' child window inside this MDI parent. The panel's Dock value is the shared layout state:
' HomeScreen and DockLeft set it, the Home click handler toggles on it, and every button's Paint
' handler reads it to draw its label and to set the Tag words the search box filters on. Load
' first forces the logged-out state, then checks the database connection, shows the company name
' and strips the sunken border from the MDI client area. Buttons stay hidden until the login
' dialog returns OK. disableForm hides them again, closes every child window and returns to the
' home layout, while a timer keeps the user name and clock label current.
Imports System.Runtime.InteropServices

Public Partial Class MainForm
	#Region "Ripple Effect"
	''' <summary>
	''' Win32 call that writes a window long value and returns the previous value; SetLastError lets
	''' Marshal.GetLastWin32Error report a failure.
	''' </summary>
	<DllImport("User32.Dll", EntryPoint:="SetWindowLong", CharSet:=CharSet.Auto,  SetLastError:=true)> Private Shared Function SetWindowLong (ByVal hWnd as IntPtr , ByVal nIndex as Integer , ByVal dwNewLong as Integer) as Integer
	End Function

	''' <summary>
	''' Win32 call that reads a window long value; used here with GWL_EXSTYLE to fetch the MDI
	''' client's extended style bits.
	''' </summary>
	<DllImport("User32.Dll", EntryPoint:="GetWindowLong", CharSet:=CharSet.Auto,  SetLastError:=true)> Private Shared Function GetWindowLong (ByVal hWnd as IntPtr , ByVal nIndex as Integer) as Integer
	End Function

	''' <summary>
	''' Index passed to Get/SetWindowLong to select the extended window style instead of the normal
	''' style.
	''' </summary>
	Private Const GWL_EXSTYLE as Integer = -20
	''' <summary>
	''' Extended style bit that gives a window the sunken 3D client edge.
	''' </summary>
	Private Const WS_EX_CLIENTEDGE as Integer = &H200

	''' <summary>
	''' Read by Windows Forms when the window handle is created, so the extra style applies from the
	''' first paint; Or keeps every style bit the base class already set.
	''' </summary>
	Protected Overrides ReadOnly Property CreateParams() AS CreateParams
        Get
            Dim cp AS CreateParams = MyBase.CreateParams
            ' WS_EX_COMPOSITED is 0x2000000 used to prevent flicker - WinXP or later only.'
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
	#End Region
	
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	''' <summary>
	''' Runs Upgrade only while MustUpgrade is True, then clears and saves the flag, so later
	''' launches skip it until a settings store with MustUpgrade still True is loaded again.
	''' </summary>
	Public Sub SettingsUpdate()
		If My.Settings.MustUpgrade Then
			My.Settings.Upgrade() 
			My.Settings.MustUpgrade = False 
			My.Settings.Save()
		End If
	End Sub
	
	Private lastFormTag As String
	Private regCheckTime As Integer
	
	''' <summary>
	''' Order matters: layout and settings come first, disableForm then puts the form into the
	''' logged-out state, and the connection dialog runs before the company name is read.
	''' </summary>
	Sub MainFormLoad(sender As Object, e As EventArgs)
		HomeScreen()
		SettingsUpdate()
		' Hides every button except btnAuth and also calls HomeScreen again, so the form always
		' opens logged out on the home layout.
		disableForm()
		' With no reachable main database the connection screen comes first, to set its place.
		Dim con As New SQLControls
		con.InitConnection()
		' ShowDialog blocks, so getCompanyName below runs only after the connection dialog is
		' closed.
		If Not con.hasConnection Then FRMDBCON.ShowDialog()
		compName = getCompanyName

		lbMain.Text = compName
		' ProductVersion comes from the assembly's version information.
		Me.Text = "TAXI MANAGEMENT SYSTEM Ver." + Application.ProductVersion

		' The MDI client area is a hidden control in Me.Controls; the loop finds it to recolour it
		' and remove its border.
		For Each frm As Control In Me.Controls
		    If TypeOf frm Is MdiClient Then
		        frm.BackColor = Color.White
		        ' As New Integer just yields 0, which the next line overwrites.
		        Dim nStyle as New Integer
		        nStyle = GetWindowLong(frm.Handle, GWL_EXSTYLE)
		        ' And Not clears only the client-edge bit and leaves all other extended style bits
		        ' as read.
		        nStyle  = nStyle AND NOT WS_EX_CLIENTEDGE
		        ' Mono has no SetWindowLong entry point; the border then simply stays.
		        Try : SetWindowLong(frm.Handle, GWL_EXSTYLE, nStyle) : Catch ex As EntryPointNotFoundException : End Try
		        ' Changing a window style does not redraw the frame by itself; the one-pixel width
		        ' change makes the client area re-lay out so the removed edge takes effect.
		        frm.Width += 1
		        ' A form has one MDI client, so the search stops at the first match.
		        Exit For
		    End If
		Next
		
	End Sub
	
	Sub PnTopResize(sender As Object, e As EventArgs)
		' Centres the search box horizontally: a 800-pixel panel and a 200-pixel box give 400 -
		' 100 = 300; for an odd remainder such as 300.5, CInt rounds half to even, giving 300.
		txtSearch.Left = CInt(pnTop.Width / 2.0 - txtSearch.Width / 2.0)	
	End Sub
	
	Sub BtnHomeClick(sender As Object, e As EventArgs)
		' Acts as a toggle: from the sidebar it returns to the home tiles, from the home tiles it
		' switches to the sidebar.
		If pnMain.Dock = DockStyle.Left  Then
			HomeScreen()
		Else
			DockLeft()
		End If
	End Sub
			
	Sub BtnMenuClick(sender As Object, e As EventArgs)
		' Collapses or expands the sidebar; labels are drawn from x = 50, so at 42 pixels they are
		' clipped away. Any width other than 42 collapses to 42.
		If pnMain.Width = 42 Then
			pnMain.Width = 188
		Else
			pnMain.Width = 42
		End If
	End Sub
	
	''' <summary>
	''' Keeps at most one window of each kind open: an existing instance is activated, otherwise a
	''' new one is created; every other navigation handler below follows this same pattern with its
	''' own form type.
	''' </summary>
	Sub BtnDriverClick(sender As Object, e As EventArgs)
		' Application.OpenForms lists every open form of the application, not only MDI children;
		' TypeOf also matches subclasses of the form type.
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMDRIVER_MASTERLIST Then

				frm.Activate()
				' Opening any window switches the navigation panel to the sidebar so the child
				' window gets the rest of the space.
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMDRIVER_MASTERLIST()
		' MdiParent must be set before Show so the window opens inside the main window rather than
		' as a separate top-level window.
		CHILDFORM.MdiParent = Me
		' Fill makes the child occupy the whole MDI client area beside the docked sidebar.
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnDispatchingClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMTAXI_MONITOR Then
				
				frm.Activate()
				DockLeft()
				
				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMTAXI_MONITOR()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnRemitClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMREMITTANCE Then
				
				frm.Activate()
				DockLeft()
				
				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMREMITTANCE()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnDisbursementClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMDISBURSEMENT_CASH_VIEW Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMDISBURSEMENT_CASH_VIEW()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnPOClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMPO_VIEW Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMPO_VIEW()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnJOClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMJO_VIEW Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMJO_VIEW()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnARClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMAR_VIEW Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMAR_VIEW()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnARPaymentClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMAR_PAYMENTS Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMAR_PAYMENTS()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnDenominationClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMCASH_EQUIVALENT Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMCASH_EQUIVALENT()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnAccidentClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMACCIDENT_RECORDS Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMACCIDENT_RECORDS()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub TxtSuppliersClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMSUPPLIERS Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMSUPPLIERS()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnAdminClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMADMIN_LIST Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMADMIN_LIST()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnReportClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMREPORTS Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMREPORTS()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnDepositClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMBANK_DEPOSIT Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMBANK_DEPOSIT()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnACClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMAC Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMAC()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnMyAccountClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMACCOUNT Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMACCOUNT()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnSettingsClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMSETTINGS Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMSETTINGS()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnUserManageClick(sender As Object, e As EventArgs)
		' Only user level 1 may open user management; the button itself is shown to every
		' logged-in user by enableForm, so this check is the only gate here.
		If userlevel <> 1 Then
			MsgBox("Restricted access.", vbExclamation)
			Exit Sub
		End If

		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMUSER_MANAGE Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMUSER_MANAGE()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnInventoryClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMINVENTORY Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMINVENTORY()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()
	End Sub
	
	Sub BtnDashboardClick(sender As Object, e As EventArgs)
		For Each frm As Form In Application.OpenForms
			If TypeOf frm Is FRMDASHBOARD Then
				
				frm.Activate()
				DockLeft()

				Return
			End If
		Next
		
		Dim CHILDFORM As New FRMDASHBOARD()
		CHILDFORM.MdiParent = Me
		CHILDFORM.Dock = DockStyle.Fill
		CHILDFORM.Show()
		DockLeft()

	End Sub
	
#Region "Homescreen and Left Side Bar Navigation" 'Sidebar when top-left button homescreen is pressed'
	''' <summary>
	''' Home layout: the panel fills the window and the buttons become 250 x 78 tiles with a tall
	''' top bar; the menu toggle is hidden because collapsing only applies to the sidebar.
	''' </summary>
	Private Sub HomeScreen()
		pnMain.Dock = DockStyle.Fill
		pnTop.Height = 98
		pnMain.BackColor = SystemColors.Window
		flpMain.Padding = New Padding(50, 10, 50, 10)
		btnMenu.Visible = False
		
		' Each control in flpMain is cast to Button, so the panel must contain only buttons or
		' this loop throws InvalidCastException; the same holds for the other loops over flpMain.
		For Each ctrl As Button In flpMain.Controls
			ctrl.Margin = New Padding(10)
			ctrl.Height = 78
			ctrl.Width = 250
		Next
		
	End Sub
	
	''' <summary>
	''' Sidebar layout: 188 x 30 buttons on a dark panel with a short top bar.
	''' </summary>
	Private Sub DockLeft()
		' Clearing the search fires TxtSearchTextChanged with empty text, which makes every button
		' visible again after a filtered search.
		txtSearch.Text = Nothing
		pnMain.Dock = DockStyle.Left
		pnMain.Width = 188
		pnTop.Height = 43
		pnMain.BackColor = Color.DimGray
		flpMain.Padding = New Padding(0)
		btnMenu.Visible = True

		For Each ctrl As Button In flpMain.Controls
			ctrl.Margin = New Padding(0)
			ctrl.Height = 30
			ctrl.Width = 188
			' The hover colour is only set here and HomeScreen does not reset it, so it stays in
			' effect after returning to the home tiles.
			ctrl.FlatAppearance.MouseOverBackColor = Color.DarkGray
		Next
	End Sub
	
	''' <summary>
	''' Filters the navigation buttons by their Tag words; empty text shows all of them.
	''' </summary>
	Sub TxtSearchTextChanged(sender As Object, e As EventArgs)
		If txtSearch.Text = "" Then
			For Each btn As button In flpMain.Controls
				btn.Visible = True
			Next
		Else
			For Each btn As button In flpMain.Controls
				' Case-insensitive substring test: typing "po" matches Purchase Order, Reports
				' ("report"), Deposits ("deposit") and Accident Records ("report"). A button whose
				' Tag is still Nothing is hidden for any non-empty text.
				If btn.Tag IsNot Nothing AndAlso btn.Tag.ToString.ToLower.Contains(txtSearch.Text.ToLower) Then
		            btn.Visible = True
		        Else
		            btn.Visible = False
		        End If
			Next
		End If
	End Sub
	
	''' <summary>
	''' Every Paint handler below follows this scheme: in the sidebar one white 10-point line; on
	''' the home tiles a 12-point black title with an 8-point grey subtitle. Vertical positions come
	''' from the button height: a 30-pixel sidebar button gives 30/2 - 10 = 5, a 78-pixel tile gives
	''' 78/2 - 20 = 19 for the title and 78/2 + 2 = 41 for the subtitle.
	''' </summary>
	Sub BtnJOPaint(sender As Object, e As PaintEventArgs)
		' The designer text is cleared so the button's own text is not drawn under the custom
		' labels.
		btnJO.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Job Order", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnJO.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Job Order", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnJO.Height / 2 - 20)
			e.Graphics.DrawString("Job Order", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnJO.Height / 2 + 2)
			' Tags are assigned only while a button is painted in the home layout, so a button is
			' searchable only once it has been painted there at least once.
			btnJO.Tag = "job order jo"
		End If
	End Sub
	
	Sub BtnDisbursementPaint(sender As Object, e As PaintEventArgs)
		btnDisbursement.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Disbursement", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnDisbursement.Height / 2 - 10)
		Else
			' The sidebar label can be shorter than the home-screen title to fit the 188-pixel
			' width.
			e.Graphics.DrawString("Disbursement Records", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnDisbursement.Height / 2 - 20)
			e.Graphics.DrawString("Disbursement Records", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnDisbursement.Height / 2 + 2)
			btnDisbursement.Tag = "disbursement records"
		End If
	End Sub
	
	Sub BtnARPaint(sender As Object, e As PaintEventArgs)
		btnAR.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Accounts Receivable", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnAR.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Accounts Receivable", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnAR.Height / 2 - 20)
			e.Graphics.DrawString("Accounts Receivable", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnAR.Height / 2 + 2)
			btnAR.Tag = "account receivable ar payment"
		End If
	End Sub
	
	Sub BtnPOPaint(sender As Object, e As PaintEventArgs)
		btnPO.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Purchase Order", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnPO.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Purchase Order", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnPO.Height / 2 - 20)
			e.Graphics.DrawString("Purchase Order Records", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnPO.Height / 2 + 2)
			btnPO.Tag = "purchase order record po"
		End If
	End Sub
	
	Sub BtnDenominationPaint(sender As Object, e As PaintEventArgs)
		btnDenomination.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Cash / Cash Equivalent", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnDenomination.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Cash / Cash Equivalent", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnDenomination.Height / 2 - 20)
			e.Graphics.DrawString("Cash & Cash Equivalent", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnDenomination.Height / 2 + 2)
			' Each word in a Tag is a search hit, so this long Tag makes the button match many
			' terms.
			btnDenomination.Tag = "cash denomination equivalent break down cash on hand cash in bank daily cash collection"
		End If
	End Sub
	
	Sub BtnAccidentPaint(sender As Object, e As PaintEventArgs)
		btnAccident.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Accident Records", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnAccident.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Accident Records", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnAccident.Height / 2 - 20)
			e.Graphics.DrawString("Accident Report Records", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnAccident.Height / 2 + 2)
			btnAccident.Tag = "accident report record"
		End If
	End Sub
	
	Sub TxtSuppliersPaint(sender As Object, e As PaintEventArgs)
		btnSuppliers.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Supplier Masterlist", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnSuppliers.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Supplier Masterlist", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnSuppliers.Height / 2 - 20)
			e.Graphics.DrawString("Supplier masterlist", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnSuppliers.Height / 2 + 2)
			btnSuppliers.Tag = "supplier masterlist"
		End If
	End Sub
	
	Sub BtnAdminPaint(sender As Object, e As PaintEventArgs)
		btnAdmin.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Admin Masterlist", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnAdmin.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Admin Masterlist", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnAdmin.Height / 2 - 20)
			e.Graphics.DrawString("Admin masterlist", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnAdmin.Height / 2 + 2)
			btnAdmin.Tag = "admin masterlist"
		End If
	End Sub
	
	Sub BtnDriverPaint(sender As Object, e As PaintEventArgs)
		btnDriver.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Driver Masterlist", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnDriver.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Driver Masterlist", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnDriver.Height / 2 - 20)
			e.Graphics.DrawString("Driver masterlist", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnDriver.Height / 2 + 2)
			' The "loa" word only adds a search term; it is not drawn anywhere.
			btnDriver.Tag = "driver masterlist loa"
		End If
	End Sub
	
	Sub BtnDashboardPaint(sender As Object, e As PaintEventArgs)
		btnDashboard.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Dashboard", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnDashboard.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Dashboard", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnDashboard.Height / 2 - 20)
			e.Graphics.DrawString("Dashboard", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnDashboard.Height / 2 + 2)
			btnDashboard.Tag = "dashboard"
		End If
	End Sub
	
	Sub BtnDispatchingPaint(sender As Object, e As PaintEventArgs)
		btnDispatching.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Dispatching", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnDispatching.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Dispatching", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnDispatching.Height / 2 - 20)
			e.Graphics.DrawString("Taxi unit dispatching", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnDispatching.Height / 2 + 2)
			btnDispatching.Tag = "taxi unit status dispatching"
		End If
	End Sub
	
	Sub BtnRemitPaint(sender As Object, e As PaintEventArgs)
		btnRemit.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Remittance", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnRemit.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Remittance", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnRemit.Height / 2 - 20)
			e.Graphics.DrawString("Remittance", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnRemit.Height / 2 + 2)
			btnRemit.Tag = "dispatch remittance"
		End If
	End Sub
	
	''' <summary>
	''' On the home tiles this button switches to the sidebar, hence its "Sidebar Navigation" label
	''' there; in the sidebar it returns home.
	''' </summary>
	Sub BtnHomePaint(sender As Object, e As PaintEventArgs)
		btnHome.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Homescreen", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnHome.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Sidebar Navigation", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnHome.Height / 2 - 20)
			e.Graphics.DrawString("Sidebar view", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnHome.Height / 2 + 2)
			btnHome.Tag = "sidebar navigation view"
		End If
	End Sub
	
	''' <summary>
	''' The label depends on the login state as well as the layout.
	''' </summary>
	Sub BtnAuthPaint(sender As Object, e As PaintEventArgs)
		btnAuth.Text = Nothing
		If isLoggedIn Then
			If pnMain.Dock = DockStyle.Left Then
				e.Graphics.DrawString("Logout", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnAuth.Height / 2 - 10)
			Else
				e.Graphics.DrawString("Logout", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnAuth.Height / 2 - 20)
				e.Graphics.DrawString("Logout", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnAuth.Height / 2 + 2)
				btnAuth.Tag = "login logout auth"
			End If
		Else
			' The logged-out branch always draws the home-style two lines, whatever the dock
			' state; disableForm puts the form back on the home layout when logging out.
			e.Graphics.DrawString("Login", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnAuth.Height / 2 - 20)
			e.Graphics.DrawString("Login", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnAuth.Height / 2 + 2)
			btnAuth.Tag = "login logout auth"
		End If
	End Sub
	
	Sub BtnReportPaint(sender As Object, e As PaintEventArgs)
		btnReport.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Reports", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnReport.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Reports", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnReport.Height / 2 - 20)
			e.Graphics.DrawString("Generate Reports", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnReport.Height / 2 + 2)
			btnReport.Tag = "generate report"
		End If
	End Sub
	
	Sub BtnDepositPaint(sender As Object, e As PaintEventArgs)
		btnDeposit.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Deposits", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnDeposit.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Deposits", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnDeposit.Height / 2 - 20)
			e.Graphics.DrawString("Deposit Records", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnDeposit.Height / 2 + 2)
			btnDeposit.Tag = "deposit record"
		End If
	End Sub
	
	Sub BtnACPaint(sender As Object, e As PaintEventArgs)
		btnAC.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Aircon Maintenance", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnAC.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Aircon Maintenance", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnAC.Height / 2 - 20)
			e.Graphics.DrawString("Aircon Maintenance", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnAC.Height / 2 + 2)
			btnAC.Tag = "aircon maintenance"
		End If
	End Sub
	
	Sub BtnMyAccountPaint(sender As Object, e As PaintEventArgs)
		btnMyAccount.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("My Account", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnMyAccount.Height / 2 - 10)
		Else
			e.Graphics.DrawString("My Account", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnMyAccount.Height / 2 - 20)
			e.Graphics.DrawString("Change Password", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnMyAccount.Height / 2 + 2)
			btnMyAccount.Tag = "my account change password"
		End If
	End Sub
	
	Sub BtnSettingsPaint(sender As Object, e As PaintEventArgs)
		btnSettings.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Settings", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnSettings.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Settings", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnSettings.Height / 2 - 20)
			e.Graphics.DrawString("Change Settings", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnSettings.Height / 2 + 2)
			btnSettings.Tag = "change settings printer business name"
		End If
	End Sub
	
	''' <summary>
	''' Drawn for every logged-in user; access is restricted in BtnUserManageClick.
	''' </summary>
	Sub BtnUserManagePaint(sender As Object, e As PaintEventArgs)
		btnUserManage.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("User Management", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnUserManage.Height / 2 - 10)
		Else
			e.Graphics.DrawString("User Management", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnUserManage.Height / 2 - 20)
			e.Graphics.DrawString("Manage Users", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnUserManage.Height / 2 + 2)
			btnUserManage.Tag = "user manage"
		End If
	End Sub
	
	Sub BtnInventoryPaint(sender As Object, e As PaintEventArgs)
		btnInventory.Text = Nothing
		If pnMain.Dock = DockStyle.Left Then
			e.Graphics.DrawString("Master Inventory", New Font("Segoe UI", 10), New SolidBrush(Color.White), 50, btnInventory.Height / 2 - 10)
		Else
			e.Graphics.DrawString("Master Inventory", New Font("Segoe UI", 12), New SolidBrush(Color.Black), 50, btnInventory.Height / 2 - 20)
			e.Graphics.DrawString("Master Inventory", New Font("Segoe UI", 8), New SolidBrush(Color.Gray), 51, btnInventory.Height / 2 + 2)
			btnInventory.Tag = "inventory master"
		End If
	End Sub
#End Region 'Add effect on paint'
	
#Region "Login" 'Login function'
	
	''' <summary>
	''' Single button for both directions: logged out it opens the login dialog, logged in it logs
	''' out.
	''' </summary>
	Sub BtnAuthClick(sender As Object, e As EventArgs)
		If Not isLoggedIn Then
			'LOGIN WINDOW IF ISLOGGEDIN IS FALSE'
			tryLogin
		Else
			'DEACTIVE MENU BUTTON IF USER IS LOGGED IN'
			disableForm
		End If
	End Sub
	
	''' <summary>
	''' Any result other than OK, such as Cancel or closing the dialog, leaves the form in its
	''' logged-out state.
	''' </summary>
	Sub tryLogin()
		Dim loginDialog As FRMLOGIN = New FRMLOGIN()
		Dim loginResult As DialogResult = loginDialog.ShowDialog
		If loginResult <> DialogResult.OK Then
			'DO NOTHING
			Exit Sub
		Else
			'DONE LOADING
			enableForm
		End If
	End Sub
	
	''' <summary>
	''' Shows all navigation buttons and the search box; isLoggedIn and the user name are not set
	''' here.
	''' </summary>
	Sub enableForm()
		For Each btn As Button In flpMain.Controls
			btn.Visible = True
		Next
		
		txtSearch.Visible = True
	End Sub
	
	''' <summary>
	''' Logged-out state: only btnAuth remains, the search box is hidden and isLoggedIn is cleared,
	''' so btnAuth and the timer switch to their logged-out output.
	''' </summary>
	Sub disableForm()
		For Each btn As Button In flpMain.Controls
			btn.Visible = False
		Next
		btnAuth.Visible = True
		txtSearch.Visible = False
		' The timer refills this label with the date and time on its next tick.
		lbUser.Text = nothing
		isLoggedIn = false 
		' Every open child window is closed so nothing from the previous session stays on screen.
		For Each frm As Form In Me.MdiChildren
    		frm.Close
		Next
		' Returning to the home layout also hides the menu toggle and restores the full-size tiles
		' for the next login.
		HomeScreen
	End Sub

#End Region 'Show or Hides Button and Text if not logged in'
	
#Region "Display logged in Date Time and Name"
	''' <summary>
	''' Runs on every timer tick and rewrites the status label with the current date and time,
	''' prefixed by the user's full name while logged in.
	''' </summary>
	Sub Timer1Tick(sender As Object, e As EventArgs)
		If isLoggedIn Then
			' Chr(13) + Chr(10) is a carriage return and line feed, putting the name and the date
			' on separate lines.
			lbUser.Text = userfullname + Chr(13) + Chr(10) + Now.ToLongDateString + " " + Now.ToLongTimeString
		Else
			lbUser.Text = Now.ToLongDateString + " " + Now.ToLongTimeString
		End If
	End Sub		
#End Region	
End Class
