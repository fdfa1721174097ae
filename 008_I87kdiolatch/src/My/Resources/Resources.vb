' Gives lazily created access to the resources embedded in this assembly under the name
' "_87k_dio_latch.Resources", plus a culture setting that callers can store for lookups.
Imports System.Runtime.InteropServices.Marshal

Namespace My.Resources
<Global.Microsoft.VisualBasic.HideModuleName()> _
Friend Module Resources
	Private _resMgr As Global.System.Resources.ResourceManager
	Private _resCulture As Global.System.Globalization.CultureInfo

	<Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
	Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
		Get
			' The manager is built only on the first read and cached, so later reads reuse the
			' same instance.
			If _resMgr Is Nothing Then
				Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("_87k_dio_latch.Resources", GetType(Resources).Assembly)
				_resMgr = temp
			End If
			Return _resMgr
		End Get
	End Property

	<Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
	Friend Property Culture() As Global.System.Globalization.CultureInfo
		Get
			Return _resCulture
		End Get
		Set(ByVal value As Global.System.Globalization.CultureInfo)
			' The culture stays Nothing until set; this setter only stores it.
			_resCulture = value
		End Set
	End Property
End Module
End Namespace
