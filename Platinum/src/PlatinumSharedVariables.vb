Imports chartext
Imports Peldenor.Sensor.CommLib

Public Module PlatinumSharedVariables

	''' <summary>
	''' Held as a VB hex string; convert it before comparing numerically.
	''' </summary>
	Public Minimum_Version_For_Config_Set As String = "&H1000304"
	'Minimum firmware and software versions for commanding config sets.

	Public CONTROLLER_FEATURES As Long = 3556777984
	'Defines which features are unique to which derivative of the controller.



	Public Channel_Available As Boolean = False

	Public Device_Unlocked As Boolean
	''' <summary>
	''' These copy My.Settings once, on first use of the module; later settings changes do not reach
	''' them.
	''' </summary>
	Public EnableDisplay As Boolean = My.Settings.DisplayTransactions
	Public TransactionCount As UInteger = 0
	Public ErrorCount As UInteger = 0
	Public AutoRefresh As Boolean = My.Settings.AutoRefresh
	Public TimeStamp_Enable As Boolean = My.Settings.TimpStamp
	Public Channel_USB As Boolean = My.Settings.USB_Channel
	Public Channel_Serial As Boolean = My.Settings.Serial_Channel
	Public Channel_Ethernet As Boolean = My.Settings.Ethernet_Channel
	Public Format_RTU As Boolean = My.Settings.RTU_Format
	Public Format_ASCII As Boolean = My.Settings.Ascii_Format
	Public Format_TCPIP As Boolean = My.Settings.TCPIP_Format

	Public Comm_Port As String = My.Settings.Comm_Port
	Public Device_Address As Integer = My.Settings.Device_Address
	Public App_Version As UInteger

	Public SystemErrorState As MB_Errors = MB_Errors.E_OK
	Public exceptionCount As Short = 0


#Region "Constants"
	''' <summary>
	''' Type sits in the low 12 bits and the output number above them: &amp;H2005 gives type 5,
	''' output 2.
	''' </summary>
	Public Output_Type_Mask As Integer = &HFFF
	Public Output_Number_Shift As Integer = 12

	'Output hardware types, one bit each in the low bits of the output's type register
	Public Const OUTPUT_TYPE_NONE As Integer = 0
	Public Const OUTPUT_TYPE_DIGI_SPST_RELAY As Integer = 1
	Public Const OUTPUT_TYPE_DIGI_SSR As Integer = 2
	Public Const OUTPUT_TYPE_DIGI_SPDT_RELAY As Integer = 4
	Public Const OUTPUT_TYPE_DIGI_DCPULSE As Integer = 8
	Public Const OUTPUT_TYPE_ANALOG As Integer = 16
	Public Const OUTPUT_TYPE_ANALOG_ISOB As Integer = 32
	Public Const OUTPUT_TYPE_DIGI_DCPULSE_ISOB As Integer = 64
#End Region

End Module
