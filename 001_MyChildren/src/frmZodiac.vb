' Shows the zodiac text for a given day and month, reading sign date ranges from the Horoscope
' rows of the current language. Callers pass the date to CalculateDate, which loads the rows and
' takes the first one whose range covers the date. It then fills the two labels and shows the
' form; without a match the form closes. On load the form caption is set from the language
' database, with English as the fallback.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmZodiac
	Inherits System.Windows.Forms.Form
	Dim strSql As String
	Dim dsLanguage As DataSet
	Dim dsHoroscope As DataSet
	Dim dsMyRec As DataSet
	
	''' <summary>
	''' Shows the sign for the given day and month, or closes the form when no row matches.
	''' </summary>
	Public Sub CalculateDate(ByRef iDay As Short, ByRef iMonth As Short)
		' Errors from SelectHoroscope or CShort are only printed, so after one the form is neither
		' shown nor closed by this call.
		Try
			SelectHoroscope()
			Dim strData As String
			Dim fMonth As Short
			Dim fDay As Short
			Dim tMonth As Short
			Dim tDay As Short
			
			
			For i As Integer = 0 To dsHoroscope.Tables("Horoscope").Rows.Count - 1
				Dim dr As DataRow = dsHoroscope.Tables("Horoscope").Rows(i)
				
				If dr("HoroscopeLanguage").ToString = m_FileExt Then
					
					' Dates are stored day first and month last, so "21.03" gives day 21, month 3.
					' Non-numeric text makes CShort throw and ends the search.
					strData = VB.Right(dr("HoroscopeFromDate").ToString, 2)
					fMonth = CShort(strData)
					strData = VB.Right(dr("HoroscopeToDate").ToString, 2)
					tMonth = CShort(strData)
					
					strData = VB.Left(dr("HoroscopeFromDate").ToString, 2)
					fDay = CShort(strData)
					strData = VB.Left(dr("HoroscopeToDate").ToString, 2)
					tDay = CShort(strData)
					
					' A date matches when it lies in the start month on or after the start day, or
					' in the end month on or before the end day. With a row 21.03 to 20.04, both
					' 25 March and 5 April match. 10 March does not, since 10 is below 21 and
					' March is not the end month.
					If iMonth = fMonth Or iMonth = tMonth Then
						If (iMonth = fMonth And iDay >= fDay) Or (iMonth = tMonth And iDay <= tDay) Then
							Label1.Text = Format(dr("HoroscopeText").ToString)
							Label2.Text = Format(dr("HoroscopeShort").ToString)
							Me.Show()
							Exit Sub
						End If
					End If
				End If
				
				dr = Nothing
			Next i
			
			' Reached only when no row covers the date, including when the language has no
			' Horoscope rows at all.
			Me.Close()
			
		Catch ex As Exception
			
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
			
		End Try
	End Sub
	
	''' <summary>
	''' Reads the Horoscope table as frmTerm does: the rows of the current language.
	''' </summary>
	Private Sub SelectHoroscope()
		' There is no Try here, so a query failure propagates to the handler in CalculateDate.
		strSql = "SELECT * FROM Horoscope WHERE CStr(HoroscopeLanguage) = ? ORDER BY HoroscopeFromDate"
		Dim da As New OleDb.OleDbDataAdapter(strSql, ConKids)
		da.SelectCommand.Parameters.AddWithValue("@HoroscopeLanguage", m_FileExt & "")
		dsHoroscope = New DataSet
		da.Fill(dsHoroscope, "Horoscope")
	End Sub
	
	Private Sub ShowText()
		Try
			
			strSql = "SELECT * FROM frmZodiac WHERE CStr(MyLanguage) = ?"
			
			Dim da As New OleDb.OleDbDataAdapter(strSql, ConKidLang)
			da.SelectCommand.Parameters.AddWithValue("MyLanguage", m_FileExt & "")
            dsLanguage = New DataSet
            da.Fill(dsLanguage, "Language")
			
            ' The fallback wraps English in double quotes built with Chr(34). If no English row
            ' exists either, Rows(0) throws and only the designer caption remains.
            If dsLanguage.Tables("Language").Rows.Count <= 0 Then
                strSql = "SELECT * FROM frmZodiac WHERE CStr(MyLanguage) ="
                strSql = strSql & Chr(34) & "English" & Chr(34)
				
                da = New OleDb.OleDbDataAdapter(strSql, ConKidLang)
                dsLanguage = New DataSet
                da.Fill(dsLanguage, "Language")
            End If
			
            Dim dr As DataRow = dsLanguage.Tables("Language").Rows(0)
			Me.Text = dr("Form").ToString
			
            dr = Nothing
			
		Catch ex As Exception
			Debug.Print(ex.Message & vbCrLf & ex.StackTrace)
		End Try
	End Sub
	
	Private Sub Me_Activate()
		ShowText()
	End Sub
	
	Private Sub frmZodiac_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Try
			Me_Activate()
		Catch 
			Beep()
			MsgBox(Err.Description, MsgBoxStyle.Critical, "Load Form")
			Me.Close()
		End Try
		
	End Sub
	
	Private Sub imgExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Me.Close()
	End Sub
	
	Private Sub imgTitle_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		' Integer division turns the flags into small numbers. MouseButtons.Left (&H100000) gives
		' 1 and Right (&H200000) gives 2. For modifiers, Shift (&H10000) gives 1, Control
		' (&H20000) gives 2 and Alt (&H40000) gives 4, adding up when held together: Shift plus
		' Control gives 3.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		MeMouseDown(Button, X, Y)
	End Sub
	
	Private Sub imgTitle_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		MeMove(Me, X, Y)
	End Sub
	
	Private Sub imgTitle_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		' Releasing the mouse sets m_MoveIt to False, while the down and move handlers pass the
		' pointer position to MeMouseDown and MeMove.
		m_MoveIt = False
	End Sub
End Class
