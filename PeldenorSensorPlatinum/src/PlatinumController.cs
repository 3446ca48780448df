namespace Peldenor.Sensor.Platinum
{
    using System;
    using System.Collections.Generic;
    using Peldenor.Sensor.CommLib;
    using System.IO.Ports;
    
    /// <summary>
    /// Platinum's Controller class: extending sensor device base 
    /// </summary>
    public class PlatinumController : Controller
    {
        /// <summary>
        /// Sync locker
        /// </summary>
        private object _syncObj = new object();

        /// <summary>
        /// Gets or sets a value indicating whether extension port is enabled
        /// </summary>
        public bool IsExtensionEnabled { get; set; }

        /// <summary>
        /// Initializes a new instance of the PlatinumController class
        /// </summary>
        public PlatinumController()
        {
            // Initialize device's describ raw attribute
            Meta.UpdateDescAttr("Manufacturer", "Peldenor Engineering");
            // The parameterless constructor sets the same fixed attributes as the other
            // constructor, but it leaves the pull table untouched.
            Meta.UpdateDescAttr("Family", "Controller");
            Meta.UpdateDescAttr("Model", "Platinum");
        }

        /// <summary>
        /// Initializes a new instance of the PlatinumController class
        /// </summary>
        /// <param name="settings">The device settings</param>
        /// <param name="proxy">The communication proxy</param>
        /// <param name="meta">The device descripter</param>
        public PlatinumController(DeviceSettings settings, CommunicationProxy proxy = null, DeviceDescripter meta = null) : base(settings, proxy, meta)
        {
            // Initialize device's describ raw attribute
            Meta.UpdateDescAttr("Manufacturer", "Peldenor Engineering");
            // These are set before the pull-table setup, so Meta already carries them even if
            // later steps throw.
            Meta.UpdateDescAttr("Family", "Controller");
            Meta.UpdateDescAttr("Model", "Platinum");

            // A null request list is replaced by an empty one, so the next check can test Count
            // without a null guard.
            if (settings.DevicePullDefs.RegisterRequestList == null)
                settings.DevicePullDefs.RegisterRequestList = new List<RegisterDescripter>();

            // Set the pull table for platinum (reassigned if need compacted)
            if (settings.DevicePullDefs.RegisterRequestList.Count == 0)
                settings.DevicePullDefs.RegisterRequestList = GetAvailablePullTable();
        }

        /// <summary>
        /// Connect from the platinum device
        /// </summary>
        /// <returns>Indicate whether the operation is successful</returns>
        public override bool Connect()
        {
            // Already connected
            if (_commProxy != null && _commProxy.IsConnected)
                return true;

            // Only reached when there is no live connection; base.Connect builds the proxy from
            // Settings.
            if (Settings == null)
                throw new InvalidParametersException("Device parameters is empty");

            // It will initialize commProxy
            return base.Connect();
        }

        /// <summary>
        /// Disconnect from the platinum device
        /// </summary>
        /// <returns>Indicate whether the operation is successful</returns>
        public override bool Disconnect()
        {
            // Disposing and clearing the field makes a second call do nothing. A later Connect
            // therefore has to create a new proxy.
            if (_commProxy != null)
                _commProxy.Dispose();
            _commProxy = null;

            // Discard disconnect action
            return true;
        }

        /// <summary>
        /// Read device meta
        /// </summary>
        public override void ReadDeviceMeta()
        {
            // Read device meta raw attribute
            base.ReadDeviceMeta();

            // 0x0202 is the same register that GetSystemInfo reads as VERSION_NUMBER. It is read
            // as one unsigned long spanning two registers.
            uint firmwareVersion;
            Read(0x0202, out firmwareVersion, 0, 0);
            // The value is passed by ref, so the converter may modify firmwareVersion. The value
            // is not used again after this call.
            var firmware = ConvertUtil.VersionToString(ref firmwareVersion);

            // Update the meta
            _deviceStates.Firmware = firmware;
            // The same string goes into both the device state and Meta, so the two report the same
            // firmware.
            Meta.UpdateDescAttr("Firmware", firmware);
            Meta.UpdateDescAttr("Hardware", "Not supported");
            // These run after base.ReadDeviceMeta, so the fixed values replace anything the base
            // wrote under these names.
            Meta.UpdateDescAttr("Manufacturer", "Peldenor Engineering");
            Meta.UpdateDescAttr("Family", "Controller");
            Meta.UpdateDescAttr("Model", "Platinum");
        }
        /// <summary>
        /// Get the available pull table on the device
        /// </summary>
        /// <returns>Predefined pull table</returns>
        protected override List<RegisterDescripter> GetAvailablePullTable()
        {
            // The registers are decimal. 528 is 0x0210, 544 is 0x0220, 546 is 0x0222 and 554 is
            // 0x022A. Each is read as a two-register Single.
            return new List<RegisterDescripter>()
            {
                new RegisterDescripter { Register = 528, Unit = "", Name = "ProcessValue", Type = "System.Single", AllowUnitChange = true },
                new RegisterDescripter { Register = 544, Unit = "", Name = "SetPoint1", Type = "System.Single", AllowUnitChange = true },
                new RegisterDescripter { Register = 546, Unit = "", Name = "SetPoint2", Type = "System.Single", AllowUnitChange = true },
                new RegisterDescripter { Register = 554, Unit = "", Name = "ControlValue", Type = "System.Single", AllowUnitChange = true }
            };
        }

        /// <summary>
        /// Write the params to device
        /// </summary>
        /// <typeparam name="T">T</typeparam>
        /// <param name="source">source</param>
        /// <param name="channel">channel</param>
        /// <param name="value">value</param>
        /// <returns>Indicate whether the operation is successful</returns>
        public override bool WriteDeviceParams<T>(string source, string channel, T value)
        {
            // Connects on demand. If the connection cannot be made, the method returns false
            // before anything is written.
            if (!Proxy.IsConnected && !Connect())
                return false;

            var result = false;
            // Only SetPoint1 and SetPoint2 are handled. Any other source leaves result false and
            // writes nothing.
            switch (source)
            {
                case "SetPoint1":
                    // 738 is 0x02E2, listed as SETPOINT_1 in GetSetPoints. This goes through the
                    // base Write, so ValidCheck is not applied.
                    result = (Write(738, value, 0) == 0); break;
                case "SetPoint2":
                    // 746 is 0x02EA, listed as ABSOLUTE_SETPOINT_2 in GetSetPoints.
                    result = (Write(746, value, 0) == 0); break;
            }

            // The DisconnectAfterRead setting also drops the link after a write. This happens
            // whether the write succeeded or not.
            if (Settings.DisconnectAfterRead)
                DisconnectWithoutStop();
            return result;
        }
        /// <summary>
        /// Release resources
        /// </summary>
        public override void Dispose()
        {
            // Disconnect from device
            Disconnect();
        }
        /// <summary>
        /// Set the endpoint addr
        /// </summary>
        /// <param name="slaveID">Endpoint addr</param>
        public override void SetEndPointAddr(int slaveID)
        {
            // Requires an existing proxy. Before Connect, or after Disconnect, _commProxy is null.
            _commProxy.CommChannel.CommParams.EndPointAddress = slaveID;
        }

        /// <summary>
        /// Read the value specified in register
        /// </summary>
        /// <typeparam name="T">Some type</typeparam>
        /// <param name="register">The specified register</param>
        /// <param name="offset">The read offset</param>
        /// <returns>The data</returns>
        public T ReadValue<T>(int register, int offset = 0)
        {
            // The instance lock keeps one request and response exchange on the proxy from
            // interleaving with another thread's exchange.
            lock (this)
            {
                T result;
                // The offset is added to the register for the address and also passed through to
                // the proxy. With register 0x0210 and offset 2, the request starts at 0x0212.
                _commProxy.Read(register + offset, out result, 2, offset);
                return result;
            }
        }
        /// <summary>
        /// Write the value to device
        /// </summary>
        /// <typeparam name="T">Some type</typeparam>
        /// <param name="register">Specified register</param>
        /// <param name="value">Value to write</param>
        /// <returns>Indicate whether the operation is successful</returns>
        public bool WriteValue<T>(int register, T value)
        {
            lock (this)
            {
                // A rejected register returns false without any traffic to the device.
                if (!ValidCheck(register))
                    return false;

                // The proxy reports success as 0; any other code becomes false.
                return _commProxy.Write(register, value, 0) == 0 ? true : false;
            }
        }
        /// <summary>
        /// read float value from device
        /// </summary>
        /// <param name="register">Register to read</param>
        /// <param name="offset">Read offset</param>
        /// <returns>Value read</returns>
        public virtual float ReadFloatValue(int register, int offset = 0)
        {
            // Same lock as the other helpers, so typed reads and writes from different threads are
            // serialized against each other.
            lock (this)
            {
                float result = float.NaN;
                // A float spans two 16-bit registers, so the size argument is 2 * 2. This is why
                // float fields in the Get methods step their addresses by 2, as in 0x0210, 0x0212
                // and 0x0214.
                _commProxy.Read(register + offset, out result, 2 * 2, offset);
                return result;
            }
        }
        /// <summary>
        /// read int value from device
        /// </summary>
        /// <param name="register">The register to operate</param>
        /// <param name="offset">The offset to operate</param>
        /// <returns>Value read</returns>
        public virtual ushort ReadIntValue(int register, int offset = 0)
        {
            lock (this)
            {
                ushort result = 0;
                // An unsigned short occupies one 16-bit register, so the size argument is 2.
                _commProxy.Read(register + offset, out result, 2, offset);
                return result;
            }
        }

        /// <summary>
        /// read long value from device
        /// </summary>
        /// <param name="register">The register to operate</param>
        /// <param name="offset">The offset to operate</param>
        /// <returns>Value read</returns>
        public virtual uint ReadLongValue(int register, int offset = 0)
        {
            lock (this)
            {
                uint result = 0;
                // An unsigned long spans two 16-bit registers like a float, so the size argument
                // is 2 * 2.
                _commProxy.Read(register + offset, out result, 2 * 2, offset);
                return result;
            }
        }

        /// <summary>
        /// write float value to device
        /// </summary>
        /// <param name="register">The register to operate</param>
        /// <param name="value">The value to write</param>
        /// <returns>Indicate whether the operation is successful</returns>
        public virtual bool WriteFloatValue(int register, float value)
        {
            // The register check and the write happen under one lock, so no other helper call runs
            // between them.
            lock (this)
            {
                if (!ValidCheck(register))
                    return false;

                return _commProxy.Write(register, value, 0) == 0 ? true : false;
            }
        }
        /// <summary>
        /// write int value to device
        /// </summary>
        /// <param name="register">The register to operate</param>
        /// <param name="value">The value to write</param>
        /// <returns>Indicate whether the operation is successful</returns>
        public virtual bool WriteIntValue(int register, ushort value)
        {
            lock (this)
            {
                if (!ValidCheck(register))
                    return false;

                return _commProxy.Write(register, value, 0) == 0 ? true : false;
            }
        }

        /// <summary>
        /// write long value to device
        /// </summary>
        /// <param name="register">The register to operate</param>
        /// <param name="value">The value to write</param>
        /// <returns>Indicate whether the operation is successful</returns>
        public virtual bool WriteLongValue(int register, uint value)
        {
            lock (this)
            {
                if (!ValidCheck(register))
                    return false;

                return _commProxy.Write(register, value, 0) == 0 ? true : false;
            }
        }

        /// <summary>
        /// Factory reset device
        /// </summary>
        /// <returns>The result of the operation</returns>
        public bool FactoryReset()
        {

            // This is an exact type comparison, so a channel type derived from CommClientUsb is
            // also refused.
            if (Proxy.CommChannel.GetType() != typeof(CommClientUsb))
            {
                throw new Exception("Factory reset is not allowed over connections other than USB.");
            }

            // 0x0241
            return WriteIntValue(577, 1);
        }


        /// <summary>
        /// Sends two text lines straight to the serial port named in the settings, bypassing the
        /// communication proxy.
        /// </summary>
        public void ForceUSBModbusRTU( )
        {

            // This checks the configured parameter type rather than the live channel, so it can
            // run while disconnected. An exact type match is required.
            if (Settings.CommParams.GetType() != typeof(UsbParams))
            {
                throw new Exception("Force USB modbus RTU not allowed over connections other than USB.");
            }
            
            // The port is opened with the SerialPort default line settings. Only the port name
            // comes from the settings.
            SerialPort port = new SerialPort(Settings.CommParams.DeviceAddress);
            port.Open();
            // The two lines are sent in this order. WriteLine appends the port's NewLine string
            // after each one.
            port.WriteLine("*W320 10000");
            port.WriteLine(":0106060E0000E5");
            // The port is closed right after writing, and no reply is read.
            port.Close();
        }


        /// <summary>
        /// Whether the register is valid
        /// </summary>
        /// <param name="register">Register to check</param>
        /// <returns>Indicate whether the operation is successful</returns>
        private bool ValidCheck(int register)
        {
            if (!IsExtensionEnabled)
            {
                // With the extension port disabled, only registers up to 0x1000 and those from
                // 0x1010 to 0x101F pass. For example, 0x0241 passes, 0x1005 is rejected, 0x1015
                // passes and 0x1020 is rejected. With it enabled, every register passes.
                return (register <= 0x1000 || register >= 0x1010) && register < 0x1020;
            }

            return true;
        }
        /// <summary>
        /// Each field is a separate request sent in initializer order, so the group is not one
        /// consistent snapshot of the device.
        /// </summary>
        public CSystemInfo GetSystemInfo()
        {
            return new CSystemInfo()
            {
                DEVICE_ID = ReadLongValue(0x0200, 0), //0x0200 DEVICE_ID Unsigned Long Word 2 None R
                VERSION_NUMBER = ReadLongValue(0x0202, 0), //0x0202 VERSION_NUMBER Unsigned Long Word 2 None R
                SYSTEM_STATUS = ReadLongValue(0x0204, 0), //0x0204 SYSTEM_STATUS Unsigned Long Word 2 Bitmask R
                FEATURE_SET = ReadLongValue(0x0206, 0),//0x0206 FEATURE_SET Unsigned Long Word 2 Bitmask R
            };
        }
        /// <summary>
        /// REMOTE_SENSOR_VALUE and REMOTE_SETPOINT_VALUE are each two registers wide, hence the
        /// addresses stepping by 2.
        /// </summary>
        public CInputValues GetInputValues()
        {
            return new CInputValues()
            {
                CURRENT_INPUT_VALUE = ReadFloatValue(0x0210, 0), //0x0210 CURRENT_INPUT_VALUE Float 4 Current Units R/W #
                REMOTE_SENSOR_VALUE = ReadFloatValue(0x0212, 0), //0x0212 REMOTE_SENSOR_VALUE Float 4 Current Units R
                REMOTE_SETPOINT_VALUE = ReadFloatValue(0x0214, 0), //0x0214 REMOTE_SETPOINT_VALUE Float 4 Current Units R
                INPUT_DIGITAL = ReadIntValue(0x021E, 0), //0x021E INPUT_DIGITAL Unsigned Short Word 2 None R
            };
        }
        /// <summary>
        /// Reads run in the listed order. If one read throws, the object is never returned.
        /// </summary>
        public CCalculatedValues GetCalculatedValues()
        {
            return new CCalculatedValues()
            {
                CONTROL_SETPOINT = ReadFloatValue(0x0224, 0), //0x0224 CONTROL_SETPOINT Float 4 Current Units R
                PEAK_VALUE = ReadFloatValue(0x0226, 0), //0x0226 PEAK_VALUE Float 4 Current Units R/W
                VALLEY_VALUE = ReadFloatValue(0x0228, 0), //0x0228 VALLEY_VALUE Float 4 Current Units R/W
                PID_OUTPUT = ReadFloatValue(0x022A, 0), //0x022A PID_OUTPUT Float 4 Percent R
                CURRENT_INPUT_VALID = ReadIntValue(0x022C, 0), //0x022C CURRENT_INPUT_VALID Unsigned Short Word 2 None R
                ALARM_STATE = ReadLongValue(0x022D, 0), //0x022D ALARM_STATE Unsigned Long Word 2 Bitmask R
                RAMP_SOAK_STATE = ReadIntValue(0x022E, 0), //0x022E RAMP_SOAK_STATE Unsigned Short Word 2 None R
            };
        }
        /// <summary>
        /// Each output state is one register, so the addresses are consecutive.
        /// </summary>
        public COutputValues GetOutputValues()
        {
            return new COutputValues()
            {
                OUTPUT_1_STATE = ReadIntValue(0x0230, 0), //0x0230 OUTPUT_1_STATE Unsigned Short Word 2 None R
                OUTPUT_2_STATE = ReadIntValue(0x0231, 0), //0x0231 OUTPUT_2_STATE Unsigned Short Word 2 None R
                OUTPUT_3_STATE = ReadIntValue(0x0232, 0), //0x0232 OUTPUT_3_STATE Unsigned Short Word 2 None R
                OUTPUT_4_STATE = ReadIntValue(0x0233, 0), //0x0233 OUTPUT_4_STATE Unsigned Short Word 2 None R
                DISPLAY_ALARM_CONTROL = ReadIntValue(0x0234, 0), //0x0234 DISPLAY_ALARM_CONTROL Unsigned Short Word 2 none R/W
            };
        }
        /// <summary>
        /// Reading only. Writing 0x0241 is what FactoryReset uses.
        /// </summary>
        public CControlFunctions GetControlFunctions()
        {
            return new CControlFunctions()
            {
                RUN_MODE = ReadIntValue(0x0240, 0), //0x0240 RUN_MODE Unsigned Short Word 2 none R/W #
                FACTORY_RESET = ReadIntValue(0x0241, 0), //0x0241 FACTORY_RESET Unsigned Short Word 2 none R/W #
                LATCH_RESET = ReadIntValue(0x0242, 0), //0x0242 LATCH_RESET Unsigned Short Word 2 none R/W
                PID_AUTOTUNE_START = ReadIntValue(0x0243, 0), //0x0243 PID_AUTOTUNE_START Unsigned Short Word 2 none R/W
                PID_AUTOTUNE_DONE = ReadIntValue(0x0244, 0), //0x0244 PID_AUTOTUNE_DONE Unsigned Short Word 2 none R
            };
        }
        /// <summary>
        /// Five consecutive single-register reads starting at 0x0248.
        /// </summary>
        public CDisplay GetDisplay() {
            return new CDisplay()
            {
                READING_DECIMAL_POSITION = ReadIntValue(0x0248, 0), //0x0248 READING_DECIMAL_POSITION Unsigned Short Word 2 Number R/W
                DISPLAY_UNITS = ReadIntValue(0x0249, 0), //0x0249 DISPLAY_UNITS Unsigned Short Word 2 See Table R/W #
                DISPLAY_COLOR_NORMAL = ReadIntValue(0x024A, 0), //0x024A DISPLAY_COLOR_NORMAL Unsigned Short Word 2 See Table R/W
                DISPLAY_BRIGHTNESS = ReadIntValue(0x024B, 0), //0x024B DISPLAY_BRIGHTNESS Unsigned Short Word 2 Percent R/W
                TIME_FORMAT = ReadIntValue(0x024C, 0), //0x024C TIME_FORMAT Unsigned Short Word 2 See Table R/W
            };
        }

        /// <summary>
        /// The first two fields are one register each, and the rest are two-register floats from
        /// 0x0252 upward.
        /// </summary>
        public CUserCal GetUserCal() {
            return new CUserCal()
            {
                TCAL_TYPE = ReadIntValue(0x0250, 0), //0x0250 TCAL_TYPE Unsigned Short Word 2 See Table (No Cal, Offset, all cal) R/W
                SET_ICE_POINT = ReadIntValue(0x0251, 0), //0x0251 SET_ICE_POINT Unsigned Short Word 2 none R/W # Start Ice Point Cal
                SET_TCAL_1_POINT = ReadFloatValue(0x0252, 0), //0x0252 SET_TCAL_1_POINT Float 4 Current Units R/W #
                SET_TCAL_2_POINT_LOW = ReadFloatValue(0x0254, 0), //0x0254 SET_TCAL_2_POINT_LOW Float 4 Current Units R/W #
                SET_TCAL_2_POINT_HIGH = ReadFloatValue(0x0256, 0), //0x0256 SET_TCAL_2_POINT_HIGH Float 4 Current Units R/W #
                TCAL_ICE_POINT_OFFSET = ReadFloatValue(0x0258, 0), //0x0258 TCAL_ICE_POINT_OFFSET Float 4 Current Units R
                TCAL_1_POINT_OFFSET = ReadFloatValue(0x025A, 0), //0x025A TCAL_1_POINT_OFFSET Float 4 Current Units R
                TCAL_2_POINT_OFFSET = ReadFloatValue(0x025C, 0), //0x025C TCAL_2_POINT_OFFSET Float 4 Current Units R
                TCAL_2_POINT_GAIN = ReadFloatValue(0x025E, 0), //0x025E TCAL_2_POINT_GAIN Float 4 None R
            };
        }

        /// <summary>
        /// Mixed widths here. Int fields advance by 1, while float and long fields advance by 2.
        /// </summary>
        public CRampSoak GetRampSoak()
        {
            return new CRampSoak()
            {
                RAMP_SOAK_MODE = ReadIntValue(0x0260, 0), //0x0260 RAMP_SOAK_MODE Unsigned Short Word 2 See Table R/W
                RAMP_SOAK_PROFILE_SELECT = ReadIntValue(0x0261, 0), //0x0261 RAMP_SOAK_PROFILE_SELECT Unsigned Short Word 2 Number R/W
                CURRENT_PROFILE = ReadIntValue(0x0262, 0), //0x0262 CURRENT_PROFILE Unsigned Short Word 2 None W
                CURRENT_SEGMENT = ReadIntValue(0x0263, 0), //0x0263 CURRENT_SEGMENT Unsigned Short Word 2 None R/W
                SEGMENTS_PER_PROFILE = ReadIntValue(0x0264, 0), //0x0264 SEGMENTS_PER_PROFILE Unsigned Short Word 2 Number R/W
                SOAK_ACTION = ReadIntValue(0x0265, 0), //0x0265 SOAK_ACTION Unsigned Short Word 2 None R/W
                SOAK_LINK = ReadIntValue(0x0266, 0), //0x0266 SOAK_LINK Unsigned Short Word 2 None R/W
                TRACKING_TYPE = ReadIntValue(0x0267, 0), //0x0267 TRACKING_TYPE Unsigned Short Word 2 See Table R/W
                RAMP_EVENT = ReadIntValue(0x0268, 0), //0x0268 RAMP_EVENT Unsigned Short Word 2 Number R
                SOAK_EVENT = ReadIntValue(0x0269, 0), //0x0269 SOAK_EVENT Unsigned Short Word 2 Number R
                SOAK_PROCESS_VALUE = ReadFloatValue(0x026A, 0), //0x026A SOAK_PROCESS_VALUE Float 4 Number R/W
                RAMP_TIME = ReadLongValue(0x026C, 0), //0x026C RAMP_TIME Unsigned Long Word 2 None R/W
                SOAK_TIME = ReadLongValue(0x026E, 0), //0x026E SOAK_TIME Unsigned Long Word 2 None R/W
                CONTROL_SETPOINT = ReadFloatValue(0x0270, 0), //0x0270 CONTROL_SETPOINT Float 4 Number R
                RAMP_SOAK_REMAINING_TIME = ReadLongValue(0x0272, 0), //0x0272 RAMP_TIME Unsigned Long Word 2 None R/W
                RAMP_SOAK_STATE = ReadIntValue(0x0274, 0), //0x0274 RAMP_SOAK_STATE Unsigned Short Word 2 None R
            };
        }

        /// <summary>
        /// The gap from 0x0287 to 0x028F is skipped. Only the listed registers are requested.
        /// </summary>
        public CInput GetInput()
        {
            return new CInput()
            {
                CURRENT_INPUT_VALUE = ReadFloatValue(0x0280, 0), //0x0280 CURRENT_INPUT_VALUE Float 4 Current Units R/W #
                INPUT_SENSOR = ReadIntValue(0x0282, 0), //0x0282 INPUT_SENSOR Unsigned Short Word 2 See Table R/W #
                TC_TYPE = ReadIntValue(0x0283, 0), //0x0283 TC_TYPE Unsigned Short Word 2 See Table R/W #
                RTD_WIRE = ReadIntValue(0x0284, 0), //0x0284 RTD_WIRE Unsigned Short Word 2 See table R/W #
                RTD_ACRV_OHM_TYPE = ReadIntValue(0x0285, 0), //0x0285 RTD_ACRV_OHM_TYPE Unsigned Short Word 2 See Table R/W #
                THERMISTOR_VALUE = ReadIntValue(0x0286, 0), //0x0286 THERMISTOR_VALUE Unsigned Short Word 2 See Table R/W #
                PROCESS_RANGE = ReadIntValue(0x0287, 0), //0x0287 PROCESS_RANGE Unsigned Short Word 2 See Table R/W #
                READING_FILTER_CONSTANT = ReadIntValue(0x028F, 0), //0x028F READING_FILTER_CONSTANT Unsigned Short Word 2 0-11 R/W
            };
        }

        /// <summary>
        /// Long and float fields alternate. Each takes two registers, so every address is 2 past
        /// the previous one.
        /// </summary>
        public CPID GetPID() {
            return new CPID()
            {
                PID_ADAPTIVE_CONTROL_ENABLE = ReadIntValue(0x02A0, 0), //0x02A0 PID_ADAPTIVE_CONTROL_ENABLE Unsigned Short Word 2 none R/W
                PID_ACTION = ReadIntValue(0x02A1, 0), //0x02A1 PID_ACTION Unsigned Short Word 2 none R/W
                PID_AUTOTUNE_TIMEOUT = ReadLongValue(0x02A2, 0), //0x02A2 PID_AUTOTUNE_TIMEOUT Unsigned Long Word 2 Seconds R/W
                PID_P_ = ReadFloatValue(0x02A4, 0), //0x02A4 PID_P_ Float 4 Current Units R/W #
                PID_I_ = ReadFloatValue(0x02A6, 0), //0x02A6 PID_I_ Float 4 1/Current Units R/W #
                PID_D_ = ReadFloatValue(0x02A8, 0), //0x02A8 PID_D_ Float 4 Current Units R/W #
                PID_PERCENT_LOW = ReadFloatValue(0x02AA, 0), //0x02AA PID_PERCENT_LOW Float 4 Percent R/W
                PID_PERCENT_HIGH = ReadFloatValue(0x02AC, 0), //0x02AC PID_PERCENT_HIGH Float 4 Percent R/W
                PID_MAX_RATE = ReadFloatValue(0x02AE, 0), //0x02AE PID_MAX_RATE Float 4 Current Units R/W #
                PID_STABILITY_TIMEOUT = ReadLongValue(0x02B0, 0), //0x02B0 PID_STABILITY_TIMEOUT Unsigned Long Word 2 Seconds R/W
                PID_STABILITY_RATE = ReadFloatValue(0x02B2, 0), //0x02B2 PID_STABILITY_RATE Float 4 Current Units R/W #
            };
        }

        /// <summary>
        /// Addresses 0x02CC to 0x02CF are not requested.
        /// </summary>
        public CSafety GetSafety()
        {
            return new CSafety()
            {
                SAFETY_DELAYED_POWER_ON_RUN = ReadIntValue(0x02C0, 0), //0x02C0 SAFETY_DELAYED_POWER_ON_RUN Unsigned Short Word 2 none R/W
                SAFETY_DELAYED_OPER_RUN = ReadIntValue(0x02C1, 0), //0x02C1 SAFETY_DELAYED_OPER_RUN Unsigned Short Word 2 none R/W
                SAFETY_SETPOINT_LIMIT_LOW = ReadFloatValue(0x02C2, 0), //0x02C2 SAFETY_SETPOINT_LIMIT_LOW Float 4 Current Units R/W #
                SAFETY_SETPOINT_LIMIT_HIGH = ReadFloatValue(0x02C4, 0), //0x02C4 SAFETY_SETPOINT_LIMIT_HIGH Float 4 Current Units R/W #
                LOOP_BREAK_ENABLE = ReadIntValue(0x02C6, 0), //0x02C6 LOOP_BREAK_ENABLE Unsigned Short Word 2 none R/W #
                LOOP_BREAK_TIME = ReadLongValue(0x02C8, 0), //0x02C8 LOOP_BREAK_TIME Unsigned Long Word 2 Seconds R/W #
                OPEN_CIRCUIT_ENABLE = ReadIntValue(0x02CA, 0), //0x02CA OPEN_CIRCUIT_ENABLE Unsigned Short Word 2 none R/W #
                PASSWORD_INIT_ENABLE = ReadIntValue(0x02D0, 0), //0x02D0 PASSWORD_INIT_ENABLE Unsigned Short Word 2 none R/W
                PASSWORD_INIT = ReadLongValue(0x02D2, 0), //0x02D2 PASSWORD_INIT Unsigned Long Word 2 none R/W
                PASSWORD_PROGRAM_ENABLE = ReadIntValue(0x02D4, 0), //0x02D4 PASSWORD_PROGRAM_ENABLE Unsigned Short Word 2 none R/W
                PASSWORD_PROGRAM = ReadLongValue(0x02D6, 0), //0x02D6 PASSWORD_PROGRAM Unsigned Long Word 2 none R/W
            };
        }

        /// <summary>
        /// SETPOINT_1 at 0x02E2 and ABSOLUTE_SETPOINT_2 at 0x02EA are the same registers
        /// WriteDeviceParams writes as 738 and 746.
        /// </summary>
        public CSetPoints GetSetPoints()
        {
            return new CSetPoints()
            {
                SETPOINT_1_MODE = ReadIntValue(0x02E0, 0), //0x02E0 SETPOINT_1_MODE Unsigned Short Word 2 none R/W
                SETPOINT_1 = ReadFloatValue(0x02E2, 0), //0x02E2 SETPOINT_1 Float 4 Current Units R/W #
                SETPOINT_2_MODE = ReadIntValue(0x02E8, 0), //0x02E8 SETPOINT_2_MODE Unsigned Short Word 2 none R/W #
                ABSOLUTE_SETPOINT_2 = ReadFloatValue(0x02EA, 0), //0x02EA ABSOLUTE_SETPOINT_2 Float 4 Current Units R/W #
                DEVIATION_SETPOINT_2 = ReadFloatValue(0x02EC, 0), //0x02EC DEVIATION_SETPOINT_2 Float 4 Current Units R/W #
            };
        }
        /// <summary>
        /// Returns an empty object without any device traffic.
        /// </summary>
        public CProcessRangeScaling GetProcessRangeScaling()
        {
            return new CProcessRangeScaling();
        }
        /// <summary>
        /// One mode register followed by eight floats, each taking two registers from 0x0302 to
        /// 0x0310.
        /// </summary>
        public CProcessRangeScaling_DB_4_20 GetProcessRangeScaling_DB_4_20()
        {
            return new CProcessRangeScaling_DB_4_20()
            {
                DB_4_20_MANUAL_LIVE = ReadIntValue(0x0300, 0), //0x0300 DB_4_20_MANUAL_LIVE Unsigned Short Word 2 None R/W #
                DB_4_20_MANUAL_READING_1 = ReadFloatValue(0x0302, 0), //0x0302 DB_4_20_MANUAL_READING_1 Float 4 Current Units R/W #
                DB_4_20_MANUAL_INPUT_1 = ReadFloatValue(0x0304, 0), //0x0304 DB_4_20_MANUAL_INPUT_1 Float 4 4-20 mA R/W #
                DB_4_20_MANUAL_READING_2 = ReadFloatValue(0x0306, 0), //0x0306 DB_4_20_MANUAL_READING_2 Float 4 Current Units R/W #
                DB_4_20_MANUAL_INPUT_2 = ReadFloatValue(0x0308, 0), //0x0308 DB_4_20_MANUAL_INPUT_2 Float 4 4-20 mA R/W #
                DB_4_20_LIVE_READING_1 = ReadFloatValue(0x030A, 0), //0x030A DB_4_20_LIVE_READING_1 Float 4 Current Units R
                DB_4_20_LIVE_INPUT_1 = ReadFloatValue(0x030C, 0), //0x030C DB_4_20_LIVE_INPUT_1 Float 4 4-20 mA R
                DB_4_20_LIVE_READING_2 = ReadFloatValue(0x030E, 0), //0x030E DB_4_20_LIVE_READING_2 Float 4 Current Units R
                DB_4_20_LIVE_INPUT_2 = ReadFloatValue(0x0310, 0), //0x0310 DB_4_20_LIVE_INPUT_2 Float 4 4-20 mA R
            };
        }
        /// <summary>
        /// Same layout as the 4 to 20 block, based at 0x0320.
        /// </summary>
        public CProcessRangeScaling_DB_0_24 GetProcessRangeScaling_DB_0_24()
        {
            return new CProcessRangeScaling_DB_0_24()
            {
                DB_0_24_MANUAL_LIVE = ReadIntValue(0x0320, 0), //0x0320 DB_0_24_MANUAL_LIVE Unsigned Short Word 2 None R/W #
                DB_0_24_MANUAL_READING_1 = ReadFloatValue(0x0322, 0), //0x0322 DB_0_24_MANUAL_READING_1 Float 4 Current Units R/W #
                DB_0_24_MANUAL_INPUT_1 = ReadFloatValue(0x0324, 0), //0x0324 DB_0_24_MANUAL_INPUT_1 Float 4 0-24 mA R/W #
                DB_0_24_MANUAL_READING_2 = ReadFloatValue(0x0326, 0), //0x0326 DB_0_24_MANUAL_READING_2 Float 4 Current Units R/W #
                DB_0_24_MANUAL_INPUT_2 = ReadFloatValue(0x0328, 0), //0x0328 DB_0_24_MANUAL_INPUT_2 Float 4 0-24 mA R/W #
                DB_0_24_LIVE_READING_1 = ReadFloatValue(0x032A, 0), //0x032A DB_0_24_LIVE_READING_1 Float 4 Current Units R
                DB_0_24_LIVE_INPUT_1 = ReadFloatValue(0x032C, 0), //0x032C DB_0_24_LIVE_INPUT_1 Float 4 0-24 mA R
                DB_0_24_LIVE_READING_2 = ReadFloatValue(0x032E, 0), //0x032E DB_0_24_LIVE_READING_2 Float 4 Current Units R
                DB_0_24_LIVE_INPUT_2 = ReadFloatValue(0x0330, 0), //0x0330 DB_0_24_LIVE_INPUT_2 Float 4 0-24 mA R
            };
        }
        /// <summary>
        /// Same layout, based at 0x0340.
        /// </summary>
        public CProcessRangeScaling_DB_10 GetProcessRangeScaling_DB_10()
        {
            return new CProcessRangeScaling_DB_10()
            {
                DB_10_MANUAL_LIVE = ReadIntValue(0x0340, 0), //0x0340 DB_10_MANUAL_LIVE Unsigned Short Word 2 None R/W #
                DB_10_MANUAL_READING_1 = ReadFloatValue(0x0342, 0), //0x0342 DB_10_MANUAL_READING_1 Float 4 Current Units R/W #
                DB_10_MANUAL_INPUT_1 = ReadFloatValue(0x0344, 0), //0x0344 DB_10_MANUAL_INPUT_1 Float 4 0-10 V R/W #
                DB_10_MANUAL_READING_2 = ReadFloatValue(0x0346, 0), //0x0346 DB_10_MANUAL_READING_2 Float 4 Current Units R/W #
                DB_10_MANUAL_INPUT_2 = ReadFloatValue(0x0348, 0), //0x0348 DB_10_MANUAL_INPUT_2 Float 4 0-10 V R/W #
                DB_10_LIVE_READING_1 = ReadFloatValue(0x034A, 0), //0x034A DB_10_LIVE_READING_1 Float 4 Current Units R
                DB_10_LIVE_INPUT_1 = ReadFloatValue(0x034C, 0), //0x034C DB_10_LIVE_INPUT_1 Float 4 0-10 V R
                DB_10_LIVE_READING_2 = ReadFloatValue(0x034E, 0), //0x034E DB_10_LIVE_READING_2 Float 4 Current Units R
                DB_10_LIVE_INPUT_2 = ReadFloatValue(0x0350, 0), //0x0350 DB_10_LIVE_INPUT_2 Float 4 0-10 V R
            };
        }
        /// <summary>
        /// Same layout, based at 0x0360.
        /// </summary>
        public CProcessRangeScaling_DB_1 GetProcessRangeScaling_DB_1()
        {
            return new CProcessRangeScaling_DB_1()
            {
                DB_1_MANUAL_LIVE = ReadIntValue(0x0360, 0), //0x0360 DB_1_MANUAL_LIVE Unsigned Short Word 2 None R/W #
                DB_1_MANUAL_READING_1 = ReadFloatValue(0x0362, 0), //0x0362 DB_1_MANUAL_READING_1 Float 4 Current Units R/W #
                DB_1_MANUAL_INPUT_1 = ReadFloatValue(0x0364, 0), //0x0364 DB_1_MANUAL_INPUT_1 Float 4 0-1 V R/W #
                DB_1_MANUAL_READING_2 = ReadFloatValue(0x0366, 0), //0x0366 DB_1_MANUAL_READING_2 Float 4 Current Units R/W #
                DB_1_MANUAL_INPUT_2 = ReadFloatValue(0x0368, 0), //0x0368 DB_1_MANUAL_INPUT_2 Float 4 0-1 V R/W #
                DB_1_LIVE_READING_1 = ReadFloatValue(0x036A, 0), //0x036A DB_1_LIVE_READING_1 Float 4 Current Units R
                DB_1_LIVE_INPUT_1 = ReadFloatValue(0x036C, 0), //0x036C DB_1_LIVE_INPUT_1 Float 4 0-1 V R
                DB_1_LIVE_READING_2 = ReadFloatValue(0x036E, 0), //0x036E DB_1_LIVE_READING_2 Float 4 Current Units R
                DB_1_LIVE_INPUT_2 = ReadFloatValue(0x0370, 0), //0x0370 DB_1_LIVE_INPUT_2 Float 4 0-1 V R
            };
        }
        /// <summary>
        /// Same layout, based at 0x0380.
        /// </summary>
        public CProcessRangeScaling_DB_POINT_1 GetProcessRangeScaling_DB_POINT_1()
        {
            return new CProcessRangeScaling_DB_POINT_1()
            {
                DB_POINT_1_MANUAL_LIVE = ReadIntValue(0x0380, 0), //0x0380 DB_POINT_1_MANUAL_LIVE Unsigned Short Word 2 None R/W #
                DB_POINT_1_MANUAL_READING_1 = ReadFloatValue(0x0382, 0), //0x0382 DB_POINT_1_MANUAL_READING_1 Float 4 Current Units R/W #
                DB_POINT_1_MANUAL_INPUT_1 = ReadFloatValue(0x0384, 0), //0x0384 DB_POINT_1_MANUAL_INPUT_1 Float 4 0.000 - 0.050 V R/W #
                DB_POINT_1_MANUAL_READING_2 = ReadFloatValue(0x0386, 0), //0x0386 DB_POINT_1_MANUAL_READING_2 Float 4 Current Units R/W #
                DB_POINT_1_MANUAL_INPUT_2 = ReadFloatValue(0x0388, 0), //0x0388 DB_POINT_1_MANUAL_INPUT_2 Float 4 0.000 - 0.050 V R/W #
                DB_POINT_1_LIVE_READING_1 = ReadFloatValue(0x038A, 0), //0x038A DB_POINT_1_LIVE_READING_1 Float 4 Current Units R
                DB_POINT_1_LIVE_INPUT_1 = ReadFloatValue(0x038C, 0), //0x038C DB_POINT_1_LIVE_INPUT_1 Float 4 0.000 - 0.050 V R
                DB_POINT_1_LIVE_READING_2 = ReadFloatValue(0x038E, 0), //0x038E DB_POINT_1_LIVE_READING_2 Float 4 Current Units R
                DB_POINT_1_LIVE_INPUT_2 = ReadFloatValue(0x0390, 0), //0x0390 DB_POINT_1_LIVE_INPUT_2 Float 4 0.000 - 0.050 V R
            };
        }
        /// <summary>
        /// Two single-register fields, then sixteen floats, each taking two registers, from 0x03D8
        /// to 0x03F6.
        /// </summary>
        public CAuxiliaryInputScaling GetAuxiliaryInputScaling() {
            return new CAuxiliaryInputScaling()
            {
                RSP_PROCESS_RANGE = ReadIntValue(0x03D0, 0), //0x03D0 RSP_PROCESS_RANGE Unsigned Short Word 2 nn R/W #
                RSP_ENABLE = ReadIntValue(0x03D2, 0), //0x03D2 RSP_ENABLE Unsigned Short Word 2 0, 1 R/W #
                RSP_4_20_SETPOINT_MIN = ReadFloatValue(0x03D8, 0), //0x03D8 RSP_4_20_SETPOINT_MIN Float 4 Current Units R/W #
                RSP_4_20_INPUT_MIN = ReadFloatValue(0x03DA, 0), //0x03DA RSP_4_20_INPUT_MIN Float 4 4-20 mA R/W #
                RSP_4_20_SETPPOINT_MAX = ReadFloatValue(0x03DC, 0), //0x03DC RSP_4_20_SETPPOINT_MAX Float 4 Current Units R/W 2
                RSP_4_20_INPUT_MAX = ReadFloatValue(0x03DE, 0), //0x03DE RSP_4_20_INPUT_MAX Float 4 4-20 mA R/W #
                RSP_0_24_SETPOINT_MIN = ReadFloatValue(0x03E0, 0), //0x03E0 RSP_0_24_SETPOINT_MIN Float 4 Current Units R/W #
                RSP_0_24_INPUT_MIN = ReadFloatValue(0x03E2, 0), //0x03E2 RSP_0_24_INPUT_MIN Float 4 0-24 mA R/W #
                RSP_0_24_SETPOINT_MAX = ReadFloatValue(0x03E4, 0), //0x03E4 RSP_0_24_SETPOINT_MAX Float 4 Current Units R/W #
                RSP_0_24_INPUT_MAX = ReadFloatValue(0x03E6, 0), //0x03E6 RSP_0_24_INPUT_MAX Float 4 0-24 mA R/W #
                RSP_0_10_SETPOINT_MIN = ReadFloatValue(0x03E8, 0), //0x03E8 RSP_0_10_SETPOINT_MIN Float 4 Current Units R/W #
                RSP_0_10_INPUT_MIN = ReadFloatValue(0x03EA, 0), //0x03EA RSP_0_10_INPUT_MIN Float 4 0-10 V R/W #
                RSP_0_10_SETPOINT_MAX = ReadFloatValue(0x03EC, 0), //0x03EC RSP_0_10_SETPOINT_MAX Float 4 Current Units R/W #
                RSP_0_10_INPUT_MAX = ReadFloatValue(0x03EE, 0), //0x03EE RSP_0_10_INPUT_MAX Float 4 0-10 V R/W #
                RSP_0_1_SETPOINT_MIN = ReadFloatValue(0x03F0, 0), //0x03F0 RSP_0_1_SETPOINT_MIN Float 4 Current Units R/W #
                RSP_0_1_INPUT_MIN = ReadFloatValue(0x03F2, 0), //0x03F2 RSP_0_1_INPUT_MIN Float 4 0-1 V R/W #
                RSP_0_1_SETPOINT_MAX = ReadFloatValue(0x03F4, 0), //0x03F4 RSP_0_1_SETPOINT_MAX Float 4 Current Units R/W #
                RSP_0_1_INPUT_MAX = ReadFloatValue(0x03F6, 0), //0x03F6 RSP_0_1_INPUT_MAX Float 4 0-1 V R/W #
            };
        }

        /// <summary>
        /// Returns an empty object without any device traffic.
        /// </summary>
        public COutputConfiguration GetOutputConfiguration()
        {
            return new COutputConfiguration();
        }
        /// <summary>
        /// Each output block spans 0x20 registers. Output 1 starts at 0x0400, output 2 at 0x0420,
        /// and so on.
        /// </summary>
        public COutputConfiguration_OUTPUT_1 GetOutputConfiguration_OUTPUT_1()
        {
            return new COutputConfiguration_OUTPUT_1()
            {
                OUTPUT_1_HW_TYPE = ReadIntValue(0x0400, 0), //0x0400 OUTPUT_1_HW_TYPE Unsigned Short Word 2 See Table R
                OUTPUT_1_MODE = ReadIntValue(0x0401, 0), //0x0401 OUTPUT_1_MODE Unsigned Short Word 2 See Table R/W #
                OUTPUT_1_ON_OFF_ACTION = ReadIntValue(0x0402, 0), //0x0402 OUTPUT_1_ON_OFF_ACTION Unsigned Short Word 2 See Table R/W #
                OUTPUT_1_SETPOINT = ReadIntValue(0x0403, 0), //0x0403 OUTPUT_1_SETPOINT Unsigned Short Word 2 Number R/W #
                OUTPUT_1_PULSE_LENGTH = ReadFloatValue(0x0404, 0), //0x0404 OUTPUT_1_PULSE_LENGTH Float 4 .01 to 1000 R/W #
                OUTPUT_1_ON_OFF_DEADBAND = ReadFloatValue(0x0406, 0), //0x0406 OUTPUT_1_ON_OFF_DEADBAND Float 4 Current Units R/W #
                OUTPUT_1_OUTPUT_RANGE = ReadIntValue(0x0408, 0), //0x0408 OUTPUT_1_OUTPUT_RANGE Unsigned Short Word 2 Current Units R/W #
                OUTPUT_1_RETRAN_READING_1 = ReadFloatValue(0x040A, 0), //0x040A OUTPUT_1_RETRAN_READING_1 Float 4 Current Units R/W #
                OUTPUT_1_RETRAN_OUTPUT_1 = ReadFloatValue(0x040C, 0), //0x040C OUTPUT_1_RETRAN_OUTPUT_1 Float 4 Output RangeR/W #
                OUTPUT_1_RETRAN_READING_2 = ReadFloatValue(0x040E, 0), //0x040E OUTPUT_1_RETRAN_READING_2 Float 4 Current Units R/W #
                OUTPUT_1_RETRAN_OUTPUT_2 = ReadFloatValue(0x0410, 0), //0x0410 OUTPUT_1_RETRAN_OUTPUT_2 Float 4 Output RangeR/W #
            };
        }
        /// <summary>
        /// Same layout as output 1, plus 0x20.
        /// </summary>
        public COutputConfiguration_OUTPUT_2 GetOutputConfiguration_OUTPUT_2()
        {
            return new COutputConfiguration_OUTPUT_2()
            {
                OUTPUT_2_HW_TYPE = ReadIntValue(0x0420, 0), //0x0420 OUTPUT_2_HW_TYPE Unsigned Short Word 2 See Table R
                OUTPUT_2_MODE = ReadIntValue(0x0421, 0), //0x0421 OUTPUT_2_MODE Unsigned Short Word 2 See Table R/W #
                OUTPUT_2_ON_OFF_ACTION = ReadIntValue(0x0422, 0), //0x0422 OUTPUT_2_ON_OFF_ACTION Unsigned Short Word 2 See Table R/W #
                OUTPUT_2_SETPOINT = ReadIntValue(0x0423, 0), //0x0423 OUTPUT_2_SETPOINT Unsigned Short Word 2 Number R/W #
                OUTPUT_2_PULSE_LENGTH = ReadFloatValue(0x0424, 0), //0x0424 OUTPUT_2_PULSE_LENGTH Float 4 .01 to 1000 R/W #
                OUTPUT_2_ON_OFF_DEADBAND = ReadFloatValue(0x0426, 0), //0x0426 OUTPUT_2_ON_OFF_DEADBAND Float 4 Current Units R/W #
                OUTPUT_2_OUTPUT_RANGE = ReadIntValue(0x0428, 0), //0x0428 OUTPUT_2_OUTPUT_RANGE Unsigned Short Word 2 Current Units R/W #
                OUTPUT_2_RETRAN_READING_1 = ReadFloatValue(0x042A, 0), //0x042A OUTPUT_2_RETRAN_READING_1 Float 4 Current Units R/W #
                OUTPUT_2_RETRAN_OUTPUT_1 = ReadFloatValue(0x042C, 0), //0x042C OUTPUT_2_RETRAN_OUTPUT_1 Float 4 Output RangeR/W #
                OUTPUT_2_RETRAN_READING_2 = ReadFloatValue(0x042E, 0), //0x042E OUTPUT_2_RETRAN_READING_2 Float 4 Current Units R/W #
                OUTPUT_2_RETRAN_OUTPUT_2 = ReadFloatValue(0x0430, 0), //0x0430 OUTPUT_2_RETRAN_OUTPUT_2 Float 4 Output RangeR/W #
            };
        }
        /// <summary>
        /// Same layout as output 1, plus 0x40.
        /// </summary>
        public COutputConfiguration_OUTPUT_3 GetOutputConfiguration_OUTPUT_3()
        {
            return new COutputConfiguration_OUTPUT_3()
            {
                OUTPUT_3_HW_TYPE = ReadIntValue(0x0440, 0), //0x0440 OUTPUT_3_HW_TYPE Unsigned Short Word 2 See Table R
                OUTPUT_3_MODE = ReadIntValue(0x0441, 0), //0x0441 OUTPUT_3_MODE Unsigned Short Word 2 See Table R/W # Control
                OUTPUT_3_ON_OFF_ACTION = ReadIntValue(0x0442, 0), //0x0442 OUTPUT_3_ON_OFF_ACTION Unsigned Short Word 2 See Table R/W #
                OUTPUT_3_SETPOINT = ReadIntValue(0x0443, 0), //0x0443 OUTPUT_3_SETPOINT Unsigned Short Word 2 Number R/W #
                OUTPUT_3_PULSE_LENGTH = ReadFloatValue(0x0444, 0), //0x0444 OUTPUT_3_PULSE_LENGTH Float 4 .01 to 1000 R/W #
                OUTPUT_3_ON_OFF_DEADBAND = ReadFloatValue(0x0446, 0), //0x0446 OUTPUT_3_ON_OFF_DEADBAND Float 4 Current Units R/W #
                OUTPUT_3_OUTPUT_RANGE = ReadIntValue(0x0448, 0), //0x0448 OUTPUT_3_OUTPUT_RANGE Unsigned Short Word 2 Current Units R/W #
                OUTPUT_3_RETRAN_READING_1 = ReadFloatValue(0x044A, 0), //0x044A OUTPUT_3_RETRAN_READING_1 Float 4 Current Units R/W #
                OUTPUT_3_RETRAN_OUTPUT_1 = ReadFloatValue(0x044C, 0), //0x044C OUTPUT_3_RETRAN_OUTPUT_1 Float 4 Output RangeR/W #
                OUTPUT_3_RETRAN_READING_2 = ReadFloatValue(0x044E, 0), //0x044E OUTPUT_3_RETRAN_READING_2 Float 4 Current Units R/W #
                OUTPUT_3_RETRAN_OUTPUT_2 = ReadFloatValue(0x0450, 0), //0x0450 OUTPUT_3_RETRAN_OUTPUT_2 Float 4 Output RangeR/W #
            };
        }
        /// <summary>
        /// Same layout as output 1, plus 0x60.
        /// </summary>
        public COutputConfiguration_OUTPUT_4 GetOutputConfiguration_OUTPUT_4()
        {
            return new COutputConfiguration_OUTPUT_4()
            {
                OUTPUT_4_HW_TYPE = ReadIntValue(0x0460, 0), //0x0460 OUTPUT_4_HW_TYPE Unsigned Short Word 2 See Table R
                OUTPUT_4_MODE = ReadIntValue(0x0461, 0), //0x0461 OUTPUT_4_MODE Unsigned Short Word 2 See Table R/W #
                OUTPUT_4_ON_OFF_ACTION = ReadIntValue(0x0462, 0), //0x0462 OUTPUT_4_ON_OFF_ACTION Unsigned Short Word 2 See Table R/W #
                OUTPUT_4_SETPOINT = ReadIntValue(0x0463, 0), //0x0463 OUTPUT_4_SETPOINT Unsigned Short Word 2 Number R/W #
                OUTPUT_4_PULSE_LENGTH = ReadFloatValue(0x0464, 0), //0x0464 OUTPUT_4_PULSE_LENGTH Float 4 .01 to 1000 R/W #
                OUTPUT_4_ON_OFF_DEADBAND = ReadFloatValue(0x0466, 0), //0x0466 OUTPUT_4_ON_OFF_DEADBAND Float 4 Current Units R/W #
                OUTPUT_4_OUTPUT_RANGE = ReadIntValue(0x0468, 0), //0x0468 OUTPUT_4_OUTPUT_RANGE Unsigned Short Word 2 Current Units R/W #
                OUTPUT_4_RETRAN_READING_1 = ReadFloatValue(0x046A, 0), //0x046A OUTPUT_4_RETRAN_READING_1 Float 4 Current Units R/W #
                OUTPUT_4_RETRAN_OUTPUT_1 = ReadFloatValue(0x046C, 0), //0x046C OUTPUT_4_RETRAN_OUTPUT_1 Float 4 Output RangeR/W #
                OUTPUT_4_RETRAN_READING_2 = ReadFloatValue(0x046E, 0), //0x046E OUTPUT_4_RETRAN_READING_2 Float 4 Current Units R/W #
                OUTPUT_4_RETRAN_OUTPUT_2 = ReadFloatValue(0x0470, 0), //0x0470 OUTPUT_4_RETRAN_OUTPUT_2 Float 4 Output RangeR/W #
            };
        }
        /// <summary>
        /// Returns an empty object without any device traffic.
        /// </summary>
        public CAlarmConfiguration GetAlarmConfiguration()
        {
            return new CAlarmConfiguration();
        }
        /// <summary>
        /// The alarm 1 block starts at 0x0500. The alarm 2 block uses the same layout at 0x0520.
        /// </summary>
        public CAlarmConfiguration_Alarm_1 GetAlarmConfiguration_Alarm_1()
        {
            return new CAlarmConfiguration_Alarm_1()
            {
                ALARM_STATE = ReadIntValue(0x0500, 0), //0x0500 ALARM_STATE Unsigned Short Word 2 none R/W
                ALARM_1_TYPE = ReadIntValue(0x0501, 0), //0x0501 ALARM_1_TYPE Unsigned Short Word 2 none R/W #
                ALARM_1_MODE = ReadIntValue(0x0502, 0), //0x0502 ALARM_1_MODE Unsigned Short Word 2 none R/W #
                ALARM_1_DISPLAY_COLOR = ReadIntValue(0x0503, 0), //0x0503 ALARM_1_DISPLAY_COLOR Unsigned Short Word 2 none R/W #
                ALARM_1_HIGH_HIGH_MODE = ReadIntValue(0x0504, 0), //0x0504 ALARM_1_HIGH_HIGH_MODE Unsigned Short Word 2 none R/W #
                ALARM_1_LATCH_TYPE = ReadIntValue(0x0505, 0), //0x0505 ALARM_1_LATCH_TYPE Unsigned Short Word 2 none R/W #
                ALARM_1_CONTACT_CLOSURE_TYPE = ReadIntValue(0x0506, 0), //0x0506 ALARM_1_CONTACT_CLOSURE_TYPE Unsigned Short Word 2 none R/W #
                ALARM_1_POWER_ON_STATE = ReadIntValue(0x0507, 0), //0x0507 ALARM_1_POWER_ON_STATE Unsigned Short Word 2 none R/W #
                ABSOLUTE_ALARM_1_LOW = ReadFloatValue(0x0508, 0), //0x0508 ABSOLUTE_ALARM_1_LOW Float 4 Current Units R/W #
                ABSOLUTE_ALARM_1_HIGH = ReadFloatValue(0x050A, 0), //0x050A ABSOLUTE_ALARM_1_HIGH Float 4 Current Units R/W #
                DEVIATION_ALARM_1_LOW = ReadFloatValue(0x050C, 0), //0x050C DEVIATION_ALARM_1_LOW Float 4 Current Units R/W #
                DEVIATION_ALARM_1_HIGH = ReadFloatValue(0x050E, 0), //0x050E DEVIATION_ALARM_1_HIGH Float 4 Current Units R/W #
                ALARM_1_HIGH_HIGH_OFFSET = ReadFloatValue(0x0510, 0), //0x0510 ALARM_1_HIGH_HIGH_OFFSET Float 4 Current Units R/W #
                ALARM_1_ON_DELAY = ReadFloatValue(0x0512, 0), //0x0512 ALARM_1_ON_DELAY Float 4 Seconds R/W #
                ALARM_1_OFF_DELAY = ReadFloatValue(0x0514, 0), //0x0514 ALARM_1_OFF_DELAY Float 4 Seconds R/W #
            };
        }
        /// <summary>
        /// Same layout as alarm 1, plus 0x20.
        /// </summary>
        public CAlarmConfiguration_Alarm_2 GetAlarmConfiguration_Alarm_2()
        {
            return new CAlarmConfiguration_Alarm_2()
            {
                ALARM_STATE = ReadIntValue(0x0520, 0), //0x0520 ALARM_STATE Unsigned Short Word 2 none R/W
                ALARM_2_TYPE = ReadIntValue(0x0521, 0), //0x0521 ALARM_2_TYPE Unsigned Short Word 2 none R/W #
                ALARM_2_MODE = ReadIntValue(0x0522, 0), //0x0522 ALARM_2_MODE Unsigned Short Word 2 none R/W #
                ALARM_2_DISPLAY_COLOR = ReadIntValue(0x0523, 0), //0x0523 ALARM_2_DISPLAY_COLOR Unsigned Short Word 2 none R/W #
                ALARM_2_HIGH_HIGH_MODE = ReadIntValue(0x0524, 0), //0x0524 ALARM_2_HIGH_HIGH_MODE Unsigned Short Word 2 none R/W #
                ALARM_2_LATCH_TYPE = ReadIntValue(0x0525, 0), //0x0525 ALARM_2_LATCH_TYPE Unsigned Short Word 2 none R/W #
                ALARM_2_CONTACT_CLOSURE_TYPE = ReadIntValue(0x0526, 0), //0x0526 ALARM_2_CONTACT_CLOSURE_TYPE Unsigned Short Word 2 none R/W #
                ALARM_2_POWER_ON_STATE = ReadIntValue(0x0527, 0), //0x0527 ALARM_2_POWER_ON_STATE Unsigned Short Word 2 none R/W #
                ABSOLUTE_ALARM_2_LOW = ReadFloatValue(0x0528, 0), //0x0528 ABSOLUTE_ALARM_2_LOW Float 4 Current Units R/W #
                ABSOLUTE_ALARM_2_HIGH = ReadFloatValue(0x052A, 0), //0x052A ABSOLUTE_ALARM_2_HIGH Float 4 Current Units R/W #
                DEVIATION_ALARM_2_LOW = ReadFloatValue(0x052C, 0), //0x052C DEVIATION_ALARM_2_LOW Float 4 Current Units R/W #
                DEVIATION_ALARM_2_HIGH = ReadFloatValue(0x052E, 0), //0x052E DEVIATION_ALARM_2_HIGH Float 4 Current Units R/W #
                ALARM_2_HIGH_HIGH_OFFSET = ReadFloatValue(0x0530, 0), //0x0530 ALARM_2_HIGH_HIGH_OFFSET Float 4 Current Units R/W #
                ALARM_2_ON_DELAY = ReadFloatValue(0x0532, 0), //0x0532 ALARM_2_ON_DELAY Float 4 Seconds R/W #
                ALARM_2_OFF_DELAY = ReadFloatValue(0x0534, 0), //0x0534 ALARM_2_OFF_DELAY Float 4 Seconds R/W #
            };
        }
        /// <summary>
        /// A single register read.
        /// </summary>
        public CExcitationVoltage GetExcitationVoltage()
        {
            return new CExcitationVoltage()
            {
                EXCITATION_VOLTAGE = ReadIntValue(0x05C0, 0), //0x05C0 EXCITATION_VOLTAGE Unsigned Short Word 2 None R/W
            };
        }
        /// <summary>
        /// Returns an empty object without any device traffic.
        /// </summary>
        public CAnnunciator GetAnnunciator()
        {
            return new CAnnunciator();
        }
        /// <summary>
        /// The state and mode registers are adjacent. Annunciator 2 uses the same pair at 0x05E4.
        /// </summary>
        public CAnnunciator_Annunciator_1 GetAnnunciator_Annunciator_1()
        {
            return new CAnnunciator_Annunciator_1()
            {
                DB_ANNUNCIATOR_STATE = ReadIntValue(0x05E0, 0), //0x05E0 DB_ANNUNCIATOR_STATE Unsigned Short Word 2 None R
                DB_ANNUNCIATOR_1_MODE = ReadIntValue(0x05E1, 0), //0x05E1 DB_ANNUNCIATOR_1_MODE Unsigned Short Word 2 None R/W #
            };
        }
        /// <summary>
        /// Same pair as annunciator 1, plus 4.
        /// </summary>
        public CAnnunciator_Annunciator_2 GetAnnunciator_Annunciator_2() {
            return new CAnnunciator_Annunciator_2()
            {
                DB_ANNUNCIATOR_STATE = ReadIntValue(0x05E4, 0), //0x05E4 DB_ANNUNCIATOR_STATE Unsigned Short Word 2 None R
                DB_ANNUNCIATOR_2_MODE = ReadIntValue(0x05E5, 0), //0x05E5 DB_ANNUNCIATOR_2_MODE Unsigned Short Word 2 None R/W #
            };
        }
        /// <summary>
        /// The USB, Ethernet and serial control blocks share one layout at 0x0600, 0x0620 and
        /// 0x0640.
        /// </summary>
        public CUSBControl GetUSBControl()
        {
            return new CUSBControl()
            {
                USB_PROTOCOL = ReadIntValue(0x0600, 0), //0x0600 USB_PROTOCOL Unsigned Short Word 2 None R/W
                USB_RECOGNITION_CHARACTER = ReadIntValue(0x0601, 0), //0x0601 USB_RECOGNITION_CHARACTER Unsigned Short Word 2 ASCII Value R/W
                USB_DATA_FLOW = ReadIntValue(0x0602, 0), //0x0602 USB_DATA_FLOW Unsigned Short Word 2 See Table R/W
                USB_ECHO_MODE = ReadIntValue(0x0603, 0), //0x0603 USB_ECHO_MODE Unsigned Short Word 2 None R/W
                USB_CONTINUOUS_DATA_PERIOD = ReadFloatValue(0x0604, 0), //0x0604 USB_CONTINUOUS_DATA_PERIOD Float 4 Seconds R/W
                USB_DATA_FORMAT_STATUS = ReadIntValue(0x0606, 0), //0x0606 USB_DATA_FORMAT_STATUS Unsigned Short Word 2 None R/W
                USB_DATA_FORMAT_READING = ReadIntValue(0x0607, 0), //0x0607 USB_DATA_FORMAT_READING Unsigned Short Word 2 Number R/W
                USB_DATA_FORMAT_PEAK = ReadIntValue(0x0608, 0), //0x0608 USB_DATA_FORMAT_PEAK Unsigned Short Word 2 Number R/W
                USB_DATA_FORMAT_VALLEY = ReadIntValue(0x0609, 0), //0x0609 USB_DATA_FORMAT_VALLEY Unsigned Short Word 2 Number R/W
                USB_DATA_FORMAT_UNIT = ReadIntValue(0x060A, 0), //0x060A USB_DATA_FORMAT_UNIT Unsigned Short Word 2 None R/W
                USB_SEPARATION_CHAR = ReadIntValue(0x060B, 0), //0x060B USB_SEPARATION_CHAR Unsigned Short Word 2 ASCII Value R/W
                USB_LINE_FEED = ReadIntValue(0x060C, 0), //0x060C USB_LINE_FEED Unsigned Short Word 2 See Table R/W
                USB_DEVICE_ADDRESS = ReadIntValue(0x060D, 0), //0x060D USB_DEVICE_ADDRESS Unsigned Short Word 2 Number 1-247 R/W
                USB_MODBUS_MODE = ReadIntValue(0x060E, 0), //0x060E USB_MODBUS_MODE Unsigned Short Word 2 See Table R/W
                USB_MODBUS_EOL = ReadIntValue(0x060F, 0), //0x060F USB_MODBUS_EOL Unsigned Short Word 2 See Table R/W
            };
        }
        /// <summary>
        /// Same layout as the USB block, plus 0x20.
        /// </summary>
        public CEthernetControl GetEthernetControl()
        {
            return new CEthernetControl()
            {
                ETH_PROTOCOL = ReadIntValue(0x0620, 0), //0x0620 ETH_PROTOCOL Unsigned Short Word 2 None R/W
                ETH_RECOGNITION_CHARACTER = ReadIntValue(0x0621, 0), //0x0621 ETH_RECOGNITION_CHARACTER Unsigned Short Word 2 ASCII Value R/W
                ETH_DATA_FLOW = ReadIntValue(0x0622, 0), //0x0622 ETH_DATA_FLOW Unsigned Short Word 2 See Table R/W
                ETH_ECHO_MODE = ReadIntValue(0x0623, 0), //0x0623 ETH_ECHO_MODE Unsigned Short Word 2 None R/W
                ETH_CONTINUOUS_DATA_PERIO = ReadFloatValue(0x0624, 0), //0x0624 ETH_CONTINUOUS_DATA_PERIO Float 4 Seconds R/W
                ETH_DATA_FORMAT_STATUS = ReadIntValue(0x0626, 0), //0x0626 ETH_DATA_FORMAT_STATUS Unsigned Short Word 2 None R/W
                ETH_DATA_FORMAT_READING = ReadIntValue(0x0627, 0), //0x0627 ETH_DATA_FORMAT_READING Unsigned Short Word 2 Number R/W
                ETH_DATA_FORMAT_PEAK = ReadIntValue(0x0628, 0), //0x0628 ETH_DATA_FORMAT_PEAK Unsigned Short Word 2 Number R/W
                ETH_DATA_FORMAT_VALLEY = ReadIntValue(0x0629, 0), //0x0629 ETH_DATA_FORMAT_VALLEY Unsigned Short Word 2 Number R/W
                ETH_DATA_FORMAT_UNIT = ReadIntValue(0x062A, 0), //0x062A ETH_DATA_FORMAT_UNIT Unsigned Short Word 2 None R/W
                ETH_LINE_FEED = ReadIntValue(0x062B, 0), //0x062B ETH_LINE_FEED Unsigned Short Word 2 See Table R/W
                ETH_SEPARATION_CHAR = ReadIntValue(0x062C, 0), //0x062C ETH_SEPARATION_CHAR Unsigned Short Word 2 ASCII Value R/W
                ETH_DEVICE_ADDRESS = ReadIntValue(0x062D, 0), //0x062D ETH_DEVICE_ADDRESS Unsigned Short Word 2 Number 1-247 R/W
                ETH_MODBUS_MODE = ReadIntValue(0x062E, 0), //0x062E ETH_MODBUS_MODE Unsigned Short Word 2 See Table R/W
                ETH_MODBUS_EOF = ReadIntValue(0x062F, 0), //0x062F ETH_MODBUS_EOF Unsigned Short Word 2 See Table R/W
            };
        }
        /// <summary>
        /// Same layout as the USB block, plus 0x40.
        /// </summary>
        public CSerialControl GetSerialControl()
        {
            return new CSerialControl()
            {
                SERIAL_PROTOCOL = ReadIntValue(0x0640, 0), //0x0640 SERIAL_PROTOCOL Unsigned Short Word 2 None R/W
                SERIAL_RECOGNITION_CHARAC = ReadIntValue(0x0641, 0), //0x0641 SERIAL_RECOGNITION_CHARAC Unsigned Short Word 2 ASCII Value R/W
                SERIAL_DATA_FLOW = ReadIntValue(0x0642, 0), //0x0642 SERIAL_DATA_FLOW Unsigned Short Word 2 See Table R/W
                SERIAL_ECHO_MODE = ReadIntValue(0x0643, 0), //0x0643 SERIAL_ECHO_MODE Unsigned Short Word 2 None R/W
                SERIAL_CONTINUOUS_DATA_PE = ReadIntValue(0x0644, 0), //0x0644 SERIAL_CONTINUOUS_DATA_PE Unsigned Short Word 2 Seconds R/W
                SERIAL_DATA_FORMAT_STATUS = ReadIntValue(0x0646, 0), //0x0646 SERIAL_DATA_FORMAT_STATUS Unsigned Short Word 2 None R/W
                SERIAL_DATA_FORMAT_READIN = ReadIntValue(0x0647, 0), //0x0647 SERIAL_DATA_FORMAT_READIN Unsigned Short Word 2 Number R/W
                SERIAL_DATA_FORMAT_PEAK = ReadIntValue(0x0648, 0), //0x0648 SERIAL_DATA_FORMAT_PEAK Unsigned Short Word 2 Number R/W
                SERIAL_DATA_FORMAT_VALLEY = ReadIntValue(0x0649, 0), //0x0649 SERIAL_DATA_FORMAT_VALLEY Unsigned Short Word 2 Number R/W
                SERIAL_DATA_FORMAT_UNIT = ReadIntValue(0x064A, 0), //0x064A SERIAL_DATA_FORMAT_UNIT Unsigned Short Word 2 None R/W
                SERIAL_LINE_FEED = ReadIntValue(0x064B, 0), //0x064B SERIAL_LINE_FEED Unsigned Short Word 2 See Table R/W
                SERIAL_SEPARATION_CHAR = ReadIntValue(0x064C, 0), //0x064C SERIAL_SEPARATION_CHAR Unsigned Short Word 2 ASCII Value R/W
                SERIAL_DEVICE_ADDRESS = ReadIntValue(0x064D, 0), //0x064D SERIAL_DEVICE_ADDRESS Unsigned Short Word 2 Number 1-247 R/W #
                SERIAL_MODBUS_MODE = ReadIntValue(0x064E, 0), //0x064E SERIAL_MODBUS_MODE Unsigned Short Word 2 See Table R/W
                SERIAL_MODBUS_EOF = ReadIntValue(0x064F, 0), //0x064F SERIAL_MODBUS_EOF Unsigned Short Word 2 See Table R/W
            };
        }
        /// <summary>
        /// Five consecutive single-register reads from 0x0650.
        /// </summary>
        public CSerialCommunication GetSerialCommunication()
        {
            return new CSerialCommunication()
            {
                SERIAL_232_485 = ReadIntValue(0x0650, 0), //0x0650 SERIAL_232_485 Unsigned Short Word 2 None R/W
                SERIAL_BAUD_RATE = ReadIntValue(0x0651, 0), //0x0651 SERIAL_BAUD_RATE Unsigned Short Word 2 None R/W
                SERIAL_PARITY = ReadIntValue(0x0652, 0), //0x0652 SERIAL_PARITY Unsigned Short Word 2 None R/W
                SERIAL_DATABITS = ReadIntValue(0x0653, 0), //0x0653 SERIAL_DATABITS Unsigned Short Word 2 None R/W
                SERIAL_STOPBITS = ReadIntValue(0x0654, 0), //0x0654 SERIAL_STOPBITS Unsigned Short Word 2 None R/W
            };
        }
        /// <summary>
        /// The simulator input block starts at 0x06C0. The aux block uses the same layout at
        /// 0x06D0.
        /// </summary>
        public CSimulatorInput GetSimulatorInput() {
            return new CSimulatorInput()
            {
                SIM_INPUT_MODE = ReadIntValue(0x06C0, 0), //0x06C0 SIM_INPUT_MODE Unsigned Short Word 2 None R/W
                SIM_INPUT_RATE = ReadIntValue(0x06C1, 0), //0x06C1 SIM_INPUT_RATE Unsigned Short Word 2 None R/W
                SIM_INPUT_ADJ = ReadFloatValue(0x06C2, 0), //0x06C2 SIM_INPUT_ADJ Float 4 Percent of Full Scale R/W
                SIM_INPUT_MAX = ReadFloatValue(0x06C4, 0), //0x06C4 SIM_INPUT_MAX Float 4 Current Units R/W
                SIM_INPUT_MIN = ReadFloatValue(0x06C6, 0), //0x06C6 SIM_INPUT_MIN Float 4 Current Units R/W
                SIM_INPUT_C0 = ReadFloatValue(0x06C8, 0), //0x06C8 SIM_INPUT_C0 Float 4 Current Units R/W
                SIM_INPUT_C1 = ReadFloatValue(0x06CA, 0), //0x06CA SIM_INPUT_C1 Float 4 Current Units R/W
                SIM_INPUT_C2 = ReadFloatValue(0x06CC, 0), //0x06CC SIM_INPUT_C2 Float 4 Current Units R/W
                SIM_INPUT_C3 = ReadFloatValue(0x06CE, 0), //0x06CE SIM_INPUT_C3 Float 4 Current Units R/W
            };
        }
        /// <summary>
        /// Same layout as the simulator input block, plus 0x10.
        /// </summary>
        public CSimulatorAuxInput GetSimulatorAuxInput() {
            return new CSimulatorAuxInput()
            {
                SIM_AUX_INPUT_MODE = ReadIntValue(0x06D0, 0), //0x06D0 SIM_AUX_INPUT_MODE Unsigned Short Word 2 None R/W
                SIM_AUX_INPUT_RATE = ReadIntValue(0x06D1, 0), //0x06D1 SIM_AUX_INPUT_RATE Unsigned Short Word 2 None R/W
                SIM_AUX_INPUT_ADJ = ReadFloatValue(0x06D2, 0), //0x06D2 SIM_AUX_INPUT_ADJ Float 4 Percent of Full Scale R/W
                SIM_AUX_INPUT_MAX = ReadFloatValue(0x06D4, 0), //0x06D4 SIM_AUX_INPUT_MAX Float 4 Current Units R/W
                SIM_AUX_INPUT_MIN = ReadFloatValue(0x06D6, 0), //0x06D6 SIM_AUX_INPUT_MIN Float 4 Current Units R/W
                SIM_AUX_INPUT_C0 = ReadFloatValue(0x06D8, 0), //0x06D8 SIM_AUX_INPUT_C0 Float 4 Current Units R/W
                SIM_AUX_INPUT_C1 = ReadFloatValue(0x06DA, 0), //0x06DA SIM_AUX_INPUT_C1 Float 4 Current Units R/W
                SIM_AUX_INPUT_C2 = ReadFloatValue(0x06DC, 0), //0x06DC SIM_AUX_INPUT_C2 Float 4 Current Units R/W
                SIM_AUX_INPUT_C3 = ReadFloatValue(0x06DE, 0), //0x06DE SIM_AUX_INPUT_C3 Float 4 Current Units R/W
            };
        }

        /// <summary>
        /// Writes go in field order and stop at the first failure. Registers written before the
        /// failure keep their new values, because nothing is rolled back.
        /// </summary>
        public bool SetCSystemInfo(CSystemInfo val)
        {
            // Each write passes through ValidCheck. A rejected register ends the method with
            // false, the same as a device error.
            if (!WriteLongValue(0x0200, val.DEVICE_ID)) return false;//0x0200 DEVICE_ID Unsigned Long Word 2 None R
            if (!WriteLongValue(0x0202, val.VERSION_NUMBER)) return false;//0x0202 VERSION_NUMBER Unsigned Long Word 2 None R
            if (!WriteLongValue(0x0204, val.SYSTEM_STATUS)) return false;//0x0204 SYSTEM_STATUS Unsigned Long Word 2 Bitmask R
            if (!WriteLongValue(0x0206, val.FEATURE_SET)) return false;//0x0206 FEATURE_SET Unsigned Long Word 2 Bitmask R

            return true;
        }

        /// <summary>
        /// Same stop-on-first-failure rule. This block has floats at 0x0210 to 0x0214 and an int at
        /// 0x021E.
        /// </summary>
        public bool SetCInputValues(CInputValues val)
        {
            if (!WriteFloatValue(0x0210, val.CURRENT_INPUT_VALUE)) return false;//0x0210 CURRENT_INPUT_VALUE Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0212, val.REMOTE_SENSOR_VALUE)) return false;//0x0212 REMOTE_SENSOR_VALUE Float 4 Current Units R
            if (!WriteFloatValue(0x0214, val.REMOTE_SETPOINT_VALUE)) return false;//0x0214 REMOTE_SETPOINT_VALUE Float 4 Current Units R
            if (!WriteIntValue(0x021E, val.INPUT_DIGITAL)) return false;//0x021E INPUT_DIGITAL Unsigned Short Word 2 None R

            return true;
        }
        /// <summary>
        /// Writes in field order. A failure partway leaves the earlier registers changed.
        /// </summary>
        public bool SetCCalculatedValues(CCalculatedValues val)
        {
            if (!WriteFloatValue(0x0224, val.CONTROL_SETPOINT)) return false;//0x0224 CONTROL_SETPOINT Float 4 Current Units R
            if (!WriteFloatValue(0x0226, val.PEAK_VALUE)) return false;//0x0226 PEAK_VALUE Float 4 Current Units R/W
            if (!WriteFloatValue(0x0228, val.VALLEY_VALUE)) return false;//0x0228 VALLEY_VALUE Float 4 Current Units R/W
            if (!WriteFloatValue(0x022A, val.PID_OUTPUT)) return false;//0x022A PID_OUTPUT Float 4 Percent R
            if (!WriteIntValue(0x022C, val.CURRENT_INPUT_VALID)) return false;//0x022C CURRENT_INPUT_VALID Unsigned Short Word 2 None R
            if (!WriteLongValue(0x022D, val.ALARM_STATE)) return false;//0x022D ALARM_STATE Unsigned Long Word 2 Bitmask R
            if (!WriteIntValue(0x022E, val.RAMP_SOAK_STATE)) return false;//0x022E RAMP_SOAK_STATE Unsigned Short Word 2 None R

            return true;
        }
        /// <summary>
        /// Five single-register writes. The first failure stops the sequence.
        /// </summary>
        public bool SetCOutputValues(COutputValues val)
        {
            if (!WriteIntValue(0x0230, val.OUTPUT_1_STATE)) return false;//0x0230 OUTPUT_1_STATE Unsigned Short Word 2 None R
            if (!WriteIntValue(0x0231, val.OUTPUT_2_STATE)) return false;//0x0231 OUTPUT_2_STATE Unsigned Short Word 2 None R
            if (!WriteIntValue(0x0232, val.OUTPUT_3_STATE)) return false;//0x0232 OUTPUT_3_STATE Unsigned Short Word 2 None R
            if (!WriteIntValue(0x0233, val.OUTPUT_4_STATE)) return false;//0x0233 OUTPUT_4_STATE Unsigned Short Word 2 None R
            if (!WriteIntValue(0x0234, val.DISPLAY_ALARM_CONTROL)) return false;//0x0234 DISPLAY_ALARM_CONTROL Unsigned Short Word 2 none R/W

            return true;
        }
        /// <summary>
        /// Writing this group also writes FACTORY_RESET at 0x0241 with whatever value the object
        /// holds. Written in order, this follows RUN_MODE.
        /// </summary>
        public bool SetCControlFunctions(CControlFunctions val)
        {

            if (!WriteIntValue(0x0240, val.RUN_MODE)) return false;//0x0240 RUN_MODE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0241, val.FACTORY_RESET)) return false;//0x0241 FACTORY_RESET Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0242, val.LATCH_RESET)) return false;//0x0242 LATCH_RESET Unsigned Short Word 2 none R/W
            if (!WriteIntValue(0x0243, val.PID_AUTOTUNE_START)) return false;//0x0243 PID_AUTOTUNE_START Unsigned Short Word 2 none R/W
            if (!WriteIntValue(0x0244, val.PID_AUTOTUNE_DONE)) return false;//0x0244 PID_AUTOTUNE_DONE Unsigned Short Word 2 none R

            return true;
        }
        /// <summary>
        /// Five single-register writes in order, stopping on the first failure.
        /// </summary>
        public bool SetCDisplay(CDisplay val)
        {

            if (!WriteIntValue(0x0248, val.READING_DECIMAL_POSITION)) return false;//0x0248 READING_DECIMAL_POSITION Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x0249, val.DISPLAY_UNITS)) return false;//0x0249 DISPLAY_UNITS Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x024A, val.DISPLAY_COLOR_NORMAL)) return false;//0x024A DISPLAY_COLOR_NORMAL Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x024B, val.DISPLAY_BRIGHTNESS)) return false;//0x024B DISPLAY_BRIGHTNESS Unsigned Short Word 2 Percent R/W
            if (!WriteIntValue(0x024C, val.TIME_FORMAT)) return false;//0x024C TIME_FORMAT Unsigned Short Word 2 See Table R/W

            return true;
        }
        /// <summary>
        /// TCAL_TYPE and SET_ICE_POINT are written before the calibration floats.
        /// </summary>
        public bool SetCUserCal(CUserCal val)
        {
            if (!WriteIntValue(0x0250, val.TCAL_TYPE)) return false;//0x0250 TCAL_TYPE Unsigned Short Word 2 See Table (No Cal, Offset, all cal) R/W
            if (!WriteIntValue(0x0251, val.SET_ICE_POINT)) return false;//0x0251 SET_ICE_POINT Unsigned Short Word 2 none R/W # Start Ice Point Cal
            if (!WriteFloatValue(0x0252, val.SET_TCAL_1_POINT)) return false;//0x0252 SET_TCAL_1_POINT Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0254, val.SET_TCAL_2_POINT_LOW)) return false;//0x0254 SET_TCAL_2_POINT_LOW Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0256, val.SET_TCAL_2_POINT_HIGH)) return false;//0x0256 SET_TCAL_2_POINT_HIGH Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0258, val.TCAL_ICE_POINT_OFFSET)) return false;//0x0258 TCAL_ICE_POINT_OFFSET Float 4 Current Units R
            if (!WriteFloatValue(0x025A, val.TCAL_1_POINT_OFFSET)) return false;//0x025A TCAL_1_POINT_OFFSET Float 4 Current Units R
            if (!WriteFloatValue(0x025C, val.TCAL_2_POINT_OFFSET)) return false;//0x025C TCAL_2_POINT_OFFSET Float 4 Current Units R
            if (!WriteFloatValue(0x025E, val.TCAL_2_POINT_GAIN)) return false;//0x025E TCAL_2_POINT_GAIN Float 4 None R

            return true;
        }
        /// <summary>
        /// Sixteen writes in field order. A failure partway leaves earlier ramp and soak registers
        /// updated.
        /// </summary>
        public bool SetCRampSoak(CRampSoak val) {

            if (!WriteIntValue(0x0260, val.RAMP_SOAK_MODE)) return false;//0x0260 RAMP_SOAK_MODE Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x0261, val.RAMP_SOAK_PROFILE_SELECT)) return false;//0x0261 RAMP_SOAK_PROFILE_SELECT Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x0262, val.CURRENT_PROFILE)) return false;//0x0262 CURRENT_PROFILE Unsigned Short Word 2 None W
            if (!WriteIntValue(0x0263, val.CURRENT_SEGMENT)) return false;//0x0263 CURRENT_SEGMENT Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0264, val.SEGMENTS_PER_PROFILE)) return false;//0x0264 SEGMENTS_PER_PROFILE Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x0265, val.SOAK_ACTION)) return false;//0x0265 SOAK_ACTION Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0266, val.SOAK_LINK)) return false;//0x0266 SOAK_LINK Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0267, val.TRACKING_TYPE)) return false;//0x0267 TRACKING_TYPE Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x0268, val.RAMP_EVENT)) return false;//0x0268 RAMP_EVENT Unsigned Short Word 2 Number R
            if (!WriteIntValue(0x0269, val.SOAK_EVENT)) return false;//0x0269 SOAK_EVENT Unsigned Short Word 2 Number R
            if (!WriteFloatValue(0x026A, val.SOAK_PROCESS_VALUE)) return false;//0x026A SOAK_PROCESS_VALUE Float 4 Number R/W
            if (!WriteLongValue(0x026C, val.RAMP_TIME)) return false;//0x026C RAMP_TIME Unsigned Long Word 2 None R/W
            if (!WriteLongValue(0x026E, val.SOAK_TIME)) return false;//0x026E SOAK_TIME Unsigned Long Word 2 None R/W
            if (!WriteFloatValue(0x0270, val.CONTROL_SETPOINT)) return false;//0x0270 CONTROL_SETPOINT Float 4 Number R
            if (!WriteLongValue(0x0272, val.RAMP_SOAK_REMAINING_TIME)) return false;//0x0272 RAMP_TIME Unsigned Long Word 2 None R/W
            if (!WriteIntValue(0x0274, val.RAMP_SOAK_STATE)) return false;//0x0274 RAMP_SOAK_STATE Unsigned Short Word 2 None R

            return true;
        }
        /// <summary>
        /// INPUT_SENSOR and the sensor detail registers are written in the listed order.
        /// </summary>
        public bool SetCInput(CInput val) {

            if (!WriteFloatValue(0x0280, val.CURRENT_INPUT_VALUE)) return false;//0x0280 CURRENT_INPUT_VALUE Float 4 Current Units R/W #
            if (!WriteIntValue(0x0282, val.INPUT_SENSOR)) return false;//0x0282 INPUT_SENSOR Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0283, val.TC_TYPE)) return false;//0x0283 TC_TYPE Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0284, val.RTD_WIRE)) return false;//0x0284 RTD_WIRE Unsigned Short Word 2 See table R/W #
            if (!WriteIntValue(0x0285, val.RTD_ACRV_OHM_TYPE)) return false;//0x0285 RTD_ACRV_OHM_TYPE Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0286, val.THERMISTOR_VALUE)) return false;//0x0286 THERMISTOR_VALUE Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0287, val.PROCESS_RANGE)) return false;//0x0287 PROCESS_RANGE Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x028F, val.READING_FILTER_CONSTANT)) return false;//0x028F READING_FILTER_CONSTANT Unsigned Short Word 2 0-11 R/W

            return true;
        }
        /// <summary>
        /// The order follows the addresses from 0x02A0 to 0x02B2, stopping on the first failure.
        /// </summary>
        public bool SetCPID(CPID val) { 
            if (!WriteIntValue(0x02A0, val.PID_ADAPTIVE_CONTROL_ENABLE)) return false;//0x02A0 PID_ADAPTIVE_CONTROL_ENABLE Unsigned Short Word 2 none R/W
            if (!WriteIntValue(0x02A1, val.PID_ACTION)) return false;//0x02A1 PID_ACTION Unsigned Short Word 2 none R/W
            if (!WriteLongValue(0x02A2, val.PID_AUTOTUNE_TIMEOUT)) return false;//0x02A2 PID_AUTOTUNE_TIMEOUT Unsigned Long Word 2 Seconds R/W
            if (!WriteFloatValue(0x02A4, val.PID_P_)) return false;//0x02A4 PID_P_ Float 4 Current Units R/W #
            if (!WriteFloatValue(0x02A6, val.PID_I_)) return false;//0x02A6 PID_I_ Float 4 1/Current Units R/W #
            if (!WriteFloatValue(0x02A8, val.PID_D_)) return false;//0x02A8 PID_D_ Float 4 Current Units R/W #
            if (!WriteFloatValue(0x02AA, val.PID_PERCENT_LOW)) return false;//0x02AA PID_PERCENT_LOW Float 4 Percent R/W
            if (!WriteFloatValue(0x02AC, val.PID_PERCENT_HIGH)) return false;//0x02AC PID_PERCENT_HIGH Float 4 Percent R/W
            if (!WriteFloatValue(0x02AE, val.PID_MAX_RATE)) return false;//0x02AE PID_MAX_RATE Float 4 Current Units R/W #
            if (!WriteLongValue(0x02B0, val.PID_STABILITY_TIMEOUT)) return false;//0x02B0 PID_STABILITY_TIMEOUT Unsigned Long Word 2 Seconds R/W
            if (!WriteFloatValue(0x02B2, val.PID_STABILITY_RATE)) return false;//0x02B2 PID_STABILITY_RATE Float 4 Current Units R/W #
            return true;
        }
        /// <summary>
        /// The limit, loop-break and password registers are written in this order. A failure leaves
        /// the earlier ones applied.
        /// </summary>
        public bool SetCSafety(CSafety val) { 
            if (!WriteIntValue(0x02C0, val.SAFETY_DELAYED_POWER_ON_RUN)) return false;//0x02C0 SAFETY_DELAYED_POWER_ON_RUN Unsigned Short Word 2 none R/W
            if (!WriteIntValue(0x02C1, val.SAFETY_DELAYED_OPER_RUN)) return false;//0x02C1 SAFETY_DELAYED_OPER_RUN Unsigned Short Word 2 none R/W
            if (!WriteFloatValue(0x02C2, val.SAFETY_SETPOINT_LIMIT_LOW)) return false;//0x02C2 SAFETY_SETPOINT_LIMIT_LOW Float 4 Current Units R/W #
            if (!WriteFloatValue(0x02C4, val.SAFETY_SETPOINT_LIMIT_HIGH)) return false;//0x02C4 SAFETY_SETPOINT_LIMIT_HIGH Float 4 Current Units R/W #
            if (!WriteIntValue(0x02C6, val.LOOP_BREAK_ENABLE)) return false;//0x02C6 LOOP_BREAK_ENABLE Unsigned Short Word 2 none R/W #
            if (!WriteLongValue(0x02C8, val.LOOP_BREAK_TIME)) return false;//0x02C8 LOOP_BREAK_TIME Unsigned Long Word 2 Seconds R/W #
            if (!WriteIntValue(0x02CA, val.OPEN_CIRCUIT_ENABLE)) return false;//0x02CA OPEN_CIRCUIT_ENABLE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x02D0, val.PASSWORD_INIT_ENABLE)) return false;//0x02D0 PASSWORD_INIT_ENABLE Unsigned Short Word 2 none R/W
            if (!WriteLongValue(0x02D2, val.PASSWORD_INIT)) return false;//0x02D2 PASSWORD_INIT Unsigned Long Word 2 none R/W
            if (!WriteIntValue(0x02D4, val.PASSWORD_PROGRAM_ENABLE)) return false;//0x02D4 PASSWORD_PROGRAM_ENABLE Unsigned Short Word 2 none R/W
            if (!WriteLongValue(0x02D6, val.PASSWORD_PROGRAM)) return false;//0x02D6 PASSWORD_PROGRAM Unsigned Long Word 2 none R/W

            return true;
        }
        /// <summary>
        /// The mode registers are written before their setpoint values.
        /// </summary>
        public bool SetCSetPoints(CSetPoints val) {

            if (!WriteIntValue(0x02E0, val.SETPOINT_1_MODE)) return false;//0x02E0 SETPOINT_1_MODE Unsigned Short Word 2 none R/W
            if (!WriteFloatValue(0x02E2, val.SETPOINT_1)) return false;//0x02E2 SETPOINT_1 Float 4 Current Units R/W #
            if (!WriteIntValue(0x02E8, val.SETPOINT_2_MODE)) return false;//0x02E8 SETPOINT_2_MODE Unsigned Short Word 2 none R/W #
            if (!WriteFloatValue(0x02EA, val.ABSOLUTE_SETPOINT_2)) return false;//0x02EA ABSOLUTE_SETPOINT_2 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x02EC, val.DEVIATION_SETPOINT_2)) return false;//0x02EC DEVIATION_SETPOINT_2 Float 4 Current Units R/W #

            return true;
        }
        /// <summary>
        /// Writes nothing and always reports success.
        /// </summary>
        public bool SetCProcessRangeScaling(CProcessRangeScaling val)
        {
            return true;
        }
        /// <summary>
        /// The mode register first, then eight floats. The first failure stops the sequence.
        /// </summary>
        public bool SetCProcessRangeScaling_DB_4_20(CProcessRangeScaling_DB_4_20 val) {

            if (!WriteIntValue(0x0300, val.DB_4_20_MANUAL_LIVE)) return false;//0x0300 DB_4_20_MANUAL_LIVE Unsigned Short Word 2 None R/W #
            if (!WriteFloatValue(0x0302, val.DB_4_20_MANUAL_READING_1)) return false;//0x0302 DB_4_20_MANUAL_READING_1 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0304, val.DB_4_20_MANUAL_INPUT_1)) return false;//0x0304 DB_4_20_MANUAL_INPUT_1 Float 4 4-20 mA R/W #
            if (!WriteFloatValue(0x0306, val.DB_4_20_MANUAL_READING_2)) return false;//0x0306 DB_4_20_MANUAL_READING_2 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0308, val.DB_4_20_MANUAL_INPUT_2)) return false;//0x0308 DB_4_20_MANUAL_INPUT_2 Float 4 4-20 mA R/W #
            if (!WriteFloatValue(0x030A, val.DB_4_20_LIVE_READING_1)) return false;//0x030A DB_4_20_LIVE_READING_1 Float 4 Current Units R
            if (!WriteFloatValue(0x030C, val.DB_4_20_LIVE_INPUT_1)) return false;//0x030C DB_4_20_LIVE_INPUT_1 Float 4 4-20 mA R
            if (!WriteFloatValue(0x030E, val.DB_4_20_LIVE_READING_2)) return false;//0x030E DB_4_20_LIVE_READING_2 Float 4 Current Units R
            if (!WriteFloatValue(0x0310, val.DB_4_20_LIVE_INPUT_2)) return false;//0x0310 DB_4_20_LIVE_INPUT_2 Float 4 4-20 mA R

            return true;
        }
        /// <summary>
        /// Same layout and order as the 4 to 20 block, based at 0x0320.
        /// </summary>
        public bool SetCProcessRangeScaling_DB_0_24(CProcessRangeScaling_DB_0_24 val) {

            if (!WriteIntValue(0x0320, val.DB_0_24_MANUAL_LIVE)) return false;//0x0320 DB_0_24_MANUAL_LIVE Unsigned Short Word 2 None R/W #
            if (!WriteFloatValue(0x0322, val.DB_0_24_MANUAL_READING_1)) return false;//0x0322 DB_0_24_MANUAL_READING_1 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0324, val.DB_0_24_MANUAL_INPUT_1)) return false;//0x0324 DB_0_24_MANUAL_INPUT_1 Float 4 0-24 mA R/W #
            if (!WriteFloatValue(0x0326, val.DB_0_24_MANUAL_READING_2)) return false;//0x0326 DB_0_24_MANUAL_READING_2 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0328, val.DB_0_24_MANUAL_INPUT_2)) return false;//0x0328 DB_0_24_MANUAL_INPUT_2 Float 4 0-24 mA R/W #
            if (!WriteFloatValue(0x032A, val.DB_0_24_LIVE_READING_1)) return false;//0x032A DB_0_24_LIVE_READING_1 Float 4 Current Units R
            if (!WriteFloatValue(0x032C, val.DB_0_24_LIVE_INPUT_1)) return false;//0x032C DB_0_24_LIVE_INPUT_1 Float 4 0-24 mA R
            if (!WriteFloatValue(0x032E, val.DB_0_24_LIVE_READING_2)) return false;//0x032E DB_0_24_LIVE_READING_2 Float 4 Current Units R
            if (!WriteFloatValue(0x0330, val.DB_0_24_LIVE_INPUT_2)) return false;//0x0330 DB_0_24_LIVE_INPUT_2 Float 4 0-24 mA R

            return true;
        }
        /// <summary>
        /// Same layout and order, based at 0x0340.
        /// </summary>
        public bool SetCProcessRangeScaling_DB_10(CProcessRangeScaling_DB_10 val) {

            if (!WriteIntValue(0x0340, val.DB_10_MANUAL_LIVE)) return false;//0x0340 DB_10_MANUAL_LIVE Unsigned Short Word 2 None R/W #
            if (!WriteFloatValue(0x0342, val.DB_10_MANUAL_READING_1)) return false;//0x0342 DB_10_MANUAL_READING_1 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0344, val.DB_10_MANUAL_INPUT_1)) return false;//0x0344 DB_10_MANUAL_INPUT_1 Float 4 0-10 V R/W #
            if (!WriteFloatValue(0x0346, val.DB_10_MANUAL_READING_2)) return false;//0x0346 DB_10_MANUAL_READING_2 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0348, val.DB_10_MANUAL_INPUT_2)) return false;//0x0348 DB_10_MANUAL_INPUT_2 Float 4 0-10 V R/W #
            if (!WriteFloatValue(0x034A, val.DB_10_LIVE_READING_1)) return false;//0x034A DB_10_LIVE_READING_1 Float 4 Current Units R
            if (!WriteFloatValue(0x034C, val.DB_10_LIVE_INPUT_1)) return false;//0x034C DB_10_LIVE_INPUT_1 Float 4 0-10 V R
            if (!WriteFloatValue(0x034E, val.DB_10_LIVE_READING_2)) return false;//0x034E DB_10_LIVE_READING_2 Float 4 Current Units R
            if (!WriteFloatValue(0x0350, val.DB_10_LIVE_INPUT_2)) return false;//0x0350 DB_10_LIVE_INPUT_2 Float 4 0-10 V R

            return true;
        }
        /// <summary>
        /// Same layout and order, based at 0x0360.
        /// </summary>
        public bool SetCProcessRangeScaling_DB_1(CProcessRangeScaling_DB_1 val) {

            if (!WriteIntValue(0x0360, val.DB_1_MANUAL_LIVE)) return false;//0x0360 DB_1_MANUAL_LIVE Unsigned Short Word 2 None R/W #
            if (!WriteFloatValue(0x0362, val.DB_1_MANUAL_READING_1)) return false;//0x0362 DB_1_MANUAL_READING_1 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0364, val.DB_1_MANUAL_INPUT_1)) return false;//0x0364 DB_1_MANUAL_INPUT_1 Float 4 0-1 V R/W #
            if (!WriteFloatValue(0x0366, val.DB_1_MANUAL_READING_2)) return false;//0x0366 DB_1_MANUAL_READING_2 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0368, val.DB_1_MANUAL_INPUT_2)) return false;//0x0368 DB_1_MANUAL_INPUT_2 Float 4 0-1 V R/W #
            if (!WriteFloatValue(0x036A, val.DB_1_LIVE_READING_1)) return false;//0x036A DB_1_LIVE_READING_1 Float 4 Current Units R
            if (!WriteFloatValue(0x036C, val.DB_1_LIVE_INPUT_1)) return false;//0x036C DB_1_LIVE_INPUT_1 Float 4 0-1 V R
            if (!WriteFloatValue(0x036E, val.DB_1_LIVE_READING_2)) return false;//0x036E DB_1_LIVE_READING_2 Float 4 Current Units R
            if (!WriteFloatValue(0x0370, val.DB_1_LIVE_INPUT_2)) return false;//0x0370 DB_1_LIVE_INPUT_2 Float 4 0-1 V R

            return true;
        }
        /// <summary>
        /// Same layout and order, based at 0x0380.
        /// </summary>
        public bool SetCProcessRangeScaling_DB_POINT_1(CProcessRangeScaling_DB_POINT_1 val) {

            if (!WriteIntValue(0x0380, val.DB_POINT_1_MANUAL_LIVE)) return false;//0x0380 DB_POINT_1_MANUAL_LIVE Unsigned Short Word 2 None R/W #
            if (!WriteFloatValue(0x0382, val.DB_POINT_1_MANUAL_READING_1)) return false;//0x0382 DB_POINT_1_MANUAL_READING_1 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0384, val.DB_POINT_1_MANUAL_INPUT_1)) return false;//0x0384 DB_POINT_1_MANUAL_INPUT_1 Float 4 0.000 - 0.050 V R/W #
            if (!WriteFloatValue(0x0386, val.DB_POINT_1_MANUAL_READING_2)) return false;//0x0386 DB_POINT_1_MANUAL_READING_2 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0388, val.DB_POINT_1_MANUAL_INPUT_2)) return false;//0x0388 DB_POINT_1_MANUAL_INPUT_2 Float 4 0.000 - 0.050 V R/W #
            if (!WriteFloatValue(0x038A, val.DB_POINT_1_LIVE_READING_1)) return false;//0x038A DB_POINT_1_LIVE_READING_1 Float 4 Current Units R
            if (!WriteFloatValue(0x038C, val.DB_POINT_1_LIVE_INPUT_1)) return false;//0x038C DB_POINT_1_LIVE_INPUT_1 Float 4 0.000 - 0.050 V R
            if (!WriteFloatValue(0x038E, val.DB_POINT_1_LIVE_READING_2)) return false;//0x038E DB_POINT_1_LIVE_READING_2 Float 4 Current Units R
            if (!WriteFloatValue(0x0390, val.DB_POINT_1_LIVE_INPUT_2)) return false;//0x0390 DB_POINT_1_LIVE_INPUT_2 Float 4 0.000 - 0.050 V R

            return true;
        }
        /// <summary>
        /// RSP_PROCESS_RANGE and RSP_ENABLE are written before the sixteen scaling floats.
        /// </summary>
        public bool SetCAuxiliaryInputScaling(CAuxiliaryInputScaling val) {

            if (!WriteIntValue(0x03D0, val.RSP_PROCESS_RANGE)) return false;//0x03D0 RSP_PROCESS_RANGE Unsigned Short Word 2 nn R/W #
            if (!WriteIntValue(0x03D2, val.RSP_ENABLE)) return false;//0x03D2 RSP_ENABLE Unsigned Short Word 2 0, 1 R/W #
            if (!WriteFloatValue(0x03D8, val.RSP_4_20_SETPOINT_MIN)) return false;//0x03D8 RSP_4_20_SETPOINT_MIN Float 4 Current Units R/W #
            if (!WriteFloatValue(0x03DA, val.RSP_4_20_INPUT_MIN)) return false;//0x03DA RSP_4_20_INPUT_MIN Float 4 4-20 mA R/W #
            if (!WriteFloatValue(0x03DC, val.RSP_4_20_SETPPOINT_MAX)) return false;//0x03DC RSP_4_20_SETPPOINT_MAX Float 4 Current Units R/W 2
            if (!WriteFloatValue(0x03DE, val.RSP_4_20_INPUT_MAX)) return false;//0x03DE RSP_4_20_INPUT_MAX Float 4 4-20 mA R/W #
            if (!WriteFloatValue(0x03E0, val.RSP_0_24_SETPOINT_MIN)) return false;//0x03E0 RSP_0_24_SETPOINT_MIN Float 4 Current Units R/W #
            if (!WriteFloatValue(0x03E2, val.RSP_0_24_INPUT_MIN)) return false;//0x03E2 RSP_0_24_INPUT_MIN Float 4 0-24 mA R/W #
            if (!WriteFloatValue(0x03E4, val.RSP_0_24_SETPOINT_MAX)) return false;//0x03E4 RSP_0_24_SETPOINT_MAX Float 4 Current Units R/W #
            if (!WriteFloatValue(0x03E6, val.RSP_0_24_INPUT_MAX)) return false;//0x03E6 RSP_0_24_INPUT_MAX Float 4 0-24 mA R/W #
            if (!WriteFloatValue(0x03E8, val.RSP_0_10_SETPOINT_MIN)) return false;//0x03E8 RSP_0_10_SETPOINT_MIN Float 4 Current Units R/W #
            if (!WriteFloatValue(0x03EA, val.RSP_0_10_INPUT_MIN)) return false;//0x03EA RSP_0_10_INPUT_MIN Float 4 0-10 V R/W #
            if (!WriteFloatValue(0x03EC, val.RSP_0_10_SETPOINT_MAX)) return false;//0x03EC RSP_0_10_SETPOINT_MAX Float 4 Current Units R/W #
            if (!WriteFloatValue(0x03EE, val.RSP_0_10_INPUT_MAX)) return false;//0x03EE RSP_0_10_INPUT_MAX Float 4 0-10 V R/W #
            if (!WriteFloatValue(0x03F0, val.RSP_0_1_SETPOINT_MIN)) return false;//0x03F0 RSP_0_1_SETPOINT_MIN Float 4 Current Units R/W #
            if (!WriteFloatValue(0x03F2, val.RSP_0_1_INPUT_MIN)) return false;//0x03F2 RSP_0_1_INPUT_MIN Float 4 0-1 V R/W #
            if (!WriteFloatValue(0x03F4, val.RSP_0_1_SETPOINT_MAX)) return false;//0x03F4 RSP_0_1_SETPOINT_MAX Float 4 Current Units R/W #
            if (!WriteFloatValue(0x03F6, val.RSP_0_1_INPUT_MAX)) return false;//0x03F6 RSP_0_1_INPUT_MAX Float 4 0-1 V R/W #

            return true;
        }

        /// <summary>
        /// Writes nothing and always reports success.
        /// </summary>
        public bool SetCOutputConfiguration(COutputConfiguration val)
        {
            return true;
        }
        /// <summary>
        /// Written in address order from 0x0400. Stops on the first failure.
        /// </summary>
        public bool SetCOutputConfiguration_OUTPUT_1(COutputConfiguration_OUTPUT_1 val) {

            if (!WriteIntValue(0x0400, val.OUTPUT_1_HW_TYPE)) return false;//0x0400 OUTPUT_1_HW_TYPE Unsigned Short Word 2 See Table R
            if (!WriteIntValue(0x0401, val.OUTPUT_1_MODE)) return false;//0x0401 OUTPUT_1_MODE Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0402, val.OUTPUT_1_ON_OFF_ACTION)) return false;//0x0402 OUTPUT_1_ON_OFF_ACTION Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0403, val.OUTPUT_1_SETPOINT)) return false;//0x0403 OUTPUT_1_SETPOINT Unsigned Short Word 2 Number R/W #
            if (!WriteFloatValue(0x0404, val.OUTPUT_1_PULSE_LENGTH)) return false;//0x0404 OUTPUT_1_PULSE_LENGTH Float 4 .01 to 1000 R/W #
            if (!WriteFloatValue(0x0406, val.OUTPUT_1_ON_OFF_DEADBAND)) return false;//0x0406 OUTPUT_1_ON_OFF_DEADBAND Float 4 Current Units R/W #
            if (!WriteIntValue(0x0408, val.OUTPUT_1_OUTPUT_RANGE)) return false;//0x0408 OUTPUT_1_OUTPUT_RANGE Unsigned Short Word 2 Current Units R/W #
            if (!WriteFloatValue(0x040A, val.OUTPUT_1_RETRAN_READING_1)) return false;//0x040A OUTPUT_1_RETRAN_READING_1 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x040C, val.OUTPUT_1_RETRAN_OUTPUT_1)) return false;//0x040C OUTPUT_1_RETRAN_OUTPUT_1 Float 4 Output RangeR/W #
            if (!WriteFloatValue(0x040E, val.OUTPUT_1_RETRAN_READING_2)) return false;//0x040E OUTPUT_1_RETRAN_READING_2 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0410, val.OUTPUT_1_RETRAN_OUTPUT_2)) return false;//0x0410 OUTPUT_1_RETRAN_OUTPUT_2 Float 4 Output RangeR/W #

            return true;
        }
        /// <summary>
        /// Same sequence as output 1, plus 0x20.
        /// </summary>
        public bool SetCOutputConfiguration_OUTPUT_2(COutputConfiguration_OUTPUT_2 val) {

            if (!WriteIntValue(0x0420, val.OUTPUT_2_HW_TYPE)) return false;//0x0420 OUTPUT_2_HW_TYPE Unsigned Short Word 2 See Table R
            if (!WriteIntValue(0x0421, val.OUTPUT_2_MODE)) return false;//0x0421 OUTPUT_2_MODE Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0422, val.OUTPUT_2_ON_OFF_ACTION)) return false;//0x0422 OUTPUT_2_ON_OFF_ACTION Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0423, val.OUTPUT_2_SETPOINT)) return false;//0x0423 OUTPUT_2_SETPOINT Unsigned Short Word 2 Number R/W #
            if (!WriteFloatValue(0x0424, val.OUTPUT_2_PULSE_LENGTH)) return false;//0x0424 OUTPUT_2_PULSE_LENGTH Float 4 .01 to 1000 R/W #
            if (!WriteFloatValue(0x0426, val.OUTPUT_2_ON_OFF_DEADBAND)) return false;//0x0426 OUTPUT_2_ON_OFF_DEADBAND Float 4 Current Units R/W #
            if (!WriteIntValue(0x0428, val.OUTPUT_2_OUTPUT_RANGE)) return false;//0x0428 OUTPUT_2_OUTPUT_RANGE Unsigned Short Word 2 Current Units R/W #
            if (!WriteFloatValue(0x042A, val.OUTPUT_2_RETRAN_READING_1)) return false;//0x042A OUTPUT_2_RETRAN_READING_1 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x042C, val.OUTPUT_2_RETRAN_OUTPUT_1)) return false;//0x042C OUTPUT_2_RETRAN_OUTPUT_1 Float 4 Output RangeR/W #
            if (!WriteFloatValue(0x042E, val.OUTPUT_2_RETRAN_READING_2)) return false;//0x042E OUTPUT_2_RETRAN_READING_2 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0430, val.OUTPUT_2_RETRAN_OUTPUT_2)) return false;//0x0430 OUTPUT_2_RETRAN_OUTPUT_2 Float 4 Output RangeR/W #

            return true;
        }
        /// <summary>
        /// Same sequence as output 1, plus 0x40.
        /// </summary>
        public bool SetCOutputConfiguration_OUTPUT_3(COutputConfiguration_OUTPUT_3 val) {

            if (!WriteIntValue(0x0440, val.OUTPUT_3_HW_TYPE)) return false;//0x0440 OUTPUT_3_HW_TYPE Unsigned Short Word 2 See Table R
            if (!WriteIntValue(0x0441, val.OUTPUT_3_MODE)) return false;//0x0441 OUTPUT_3_MODE Unsigned Short Word 2 See Table R/W # Control
            if (!WriteIntValue(0x0442, val.OUTPUT_3_ON_OFF_ACTION)) return false;//0x0442 OUTPUT_3_ON_OFF_ACTION Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0443, val.OUTPUT_3_SETPOINT)) return false;//0x0443 OUTPUT_3_SETPOINT Unsigned Short Word 2 Number R/W #
            if (!WriteFloatValue(0x0444, val.OUTPUT_3_PULSE_LENGTH)) return false;//0x0444 OUTPUT_3_PULSE_LENGTH Float 4 .01 to 1000 R/W #
            if (!WriteFloatValue(0x0446, val.OUTPUT_3_ON_OFF_DEADBAND)) return false;//0x0446 OUTPUT_3_ON_OFF_DEADBAND Float 4 Current Units R/W #
            if (!WriteIntValue(0x0448, val.OUTPUT_3_OUTPUT_RANGE)) return false;//0x0448 OUTPUT_3_OUTPUT_RANGE Unsigned Short Word 2 Current Units R/W #
            if (!WriteFloatValue(0x044A, val.OUTPUT_3_RETRAN_READING_1)) return false;//0x044A OUTPUT_3_RETRAN_READING_1 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x044C, val.OUTPUT_3_RETRAN_OUTPUT_1)) return false;//0x044C OUTPUT_3_RETRAN_OUTPUT_1 Float 4 Output RangeR/W #
            if (!WriteFloatValue(0x044E, val.OUTPUT_3_RETRAN_READING_2)) return false;//0x044E OUTPUT_3_RETRAN_READING_2 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0450, val.OUTPUT_3_RETRAN_OUTPUT_2)) return false;//0x0450 OUTPUT_3_RETRAN_OUTPUT_2 Float 4 Output RangeR/W #

            return true;
        }
        /// <summary>
        /// Same sequence as output 1, plus 0x60.
        /// </summary>
        public bool SetCOutputConfiguration_OUTPUT_4(COutputConfiguration_OUTPUT_4 val) {

            if (!WriteIntValue(0x0460, val.OUTPUT_4_HW_TYPE)) return false;//0x0460 OUTPUT_4_HW_TYPE Unsigned Short Word 2 See Table R
            if (!WriteIntValue(0x0461, val.OUTPUT_4_MODE)) return false;//0x0461 OUTPUT_4_MODE Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0462, val.OUTPUT_4_ON_OFF_ACTION)) return false;//0x0462 OUTPUT_4_ON_OFF_ACTION Unsigned Short Word 2 See Table R/W #
            if (!WriteIntValue(0x0463, val.OUTPUT_4_SETPOINT)) return false;//0x0463 OUTPUT_4_SETPOINT Unsigned Short Word 2 Number R/W #
            if (!WriteFloatValue(0x0464, val.OUTPUT_4_PULSE_LENGTH)) return false;//0x0464 OUTPUT_4_PULSE_LENGTH Float 4 .01 to 1000 R/W #
            if (!WriteFloatValue(0x0466, val.OUTPUT_4_ON_OFF_DEADBAND)) return false;//0x0466 OUTPUT_4_ON_OFF_DEADBAND Float 4 Current Units R/W #
            if (!WriteIntValue(0x0468, val.OUTPUT_4_OUTPUT_RANGE)) return false;//0x0468 OUTPUT_4_OUTPUT_RANGE Unsigned Short Word 2 Current Units R/W #
            if (!WriteFloatValue(0x046A, val.OUTPUT_4_RETRAN_READING_1)) return false;//0x046A OUTPUT_4_RETRAN_READING_1 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x046C, val.OUTPUT_4_RETRAN_OUTPUT_1)) return false;//0x046C OUTPUT_4_RETRAN_OUTPUT_1 Float 4 Output RangeR/W #
            if (!WriteFloatValue(0x046E, val.OUTPUT_4_RETRAN_READING_2)) return false;//0x046E OUTPUT_4_RETRAN_READING_2 Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0470, val.OUTPUT_4_RETRAN_OUTPUT_2)) return false;//0x0470 OUTPUT_4_RETRAN_OUTPUT_2 Float 4 Output RangeR/W #

            return true;
        }

        /// <summary>
        /// Writes nothing and always reports success.
        /// </summary>
        public bool SetCAlarmConfiguration(CAlarmConfiguration val)
        {
            return true;
        }

        /// <summary>
        /// Type and mode are written before the thresholds and delays. The first failure stops the
        /// sequence.
        /// </summary>
        public bool SetCAlarmConfiguration_Alarm_1(CAlarmConfiguration_Alarm_1 val) {

            if (!WriteIntValue(0x0500, val.ALARM_STATE)) return false;//0x0500 ALARM_STATE Unsigned Short Word 2 none R/W
            if (!WriteIntValue(0x0501, val.ALARM_1_TYPE)) return false;//0x0501 ALARM_1_TYPE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0502, val.ALARM_1_MODE)) return false;//0x0502 ALARM_1_MODE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0503, val.ALARM_1_DISPLAY_COLOR)) return false;//0x0503 ALARM_1_DISPLAY_COLOR Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0504, val.ALARM_1_HIGH_HIGH_MODE)) return false;//0x0504 ALARM_1_HIGH_HIGH_MODE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0505, val.ALARM_1_LATCH_TYPE)) return false;//0x0505 ALARM_1_LATCH_TYPE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0506, val.ALARM_1_CONTACT_CLOSURE_TYPE)) return false;//0x0506 ALARM_1_CONTACT_CLOSURE_TYPE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0507, val.ALARM_1_POWER_ON_STATE)) return false;//0x0507 ALARM_1_POWER_ON_STATE Unsigned Short Word 2 none R/W #
            if (!WriteFloatValue(0x0508, val.ABSOLUTE_ALARM_1_LOW)) return false;//0x0508 ABSOLUTE_ALARM_1_LOW Float 4 Current Units R/W #
            if (!WriteFloatValue(0x050A, val.ABSOLUTE_ALARM_1_HIGH)) return false;//0x050A ABSOLUTE_ALARM_1_HIGH Float 4 Current Units R/W #
            if (!WriteFloatValue(0x050C, val.DEVIATION_ALARM_1_LOW)) return false;//0x050C DEVIATION_ALARM_1_LOW Float 4 Current Units R/W #
            if (!WriteFloatValue(0x050E, val.DEVIATION_ALARM_1_HIGH)) return false;//0x050E DEVIATION_ALARM_1_HIGH Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0510, val.ALARM_1_HIGH_HIGH_OFFSET)) return false;//0x0510 ALARM_1_HIGH_HIGH_OFFSET Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0512, val.ALARM_1_ON_DELAY)) return false;//0x0512 ALARM_1_ON_DELAY Float 4 Seconds R/W #
            if (!WriteFloatValue(0x0514, val.ALARM_1_OFF_DELAY)) return false;//0x0514 ALARM_1_OFF_DELAY Float 4 Seconds R/W #

            return true;
        }
        /// <summary>
        /// Same sequence as alarm 1, plus 0x20.
        /// </summary>
        public bool SetCAlarmConfiguration_Alarm_2(CAlarmConfiguration_Alarm_2 val) {

            if (!WriteIntValue(0x0520, val.ALARM_STATE)) return false;//0x0520 ALARM_STATE Unsigned Short Word 2 none R/W
            if (!WriteIntValue(0x0521, val.ALARM_2_TYPE)) return false;//0x0521 ALARM_2_TYPE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0522, val.ALARM_2_MODE)) return false;//0x0522 ALARM_2_MODE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0523, val.ALARM_2_DISPLAY_COLOR)) return false;//0x0523 ALARM_2_DISPLAY_COLOR Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0524, val.ALARM_2_HIGH_HIGH_MODE)) return false;//0x0524 ALARM_2_HIGH_HIGH_MODE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0525, val.ALARM_2_LATCH_TYPE)) return false;//0x0525 ALARM_2_LATCH_TYPE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0526, val.ALARM_2_CONTACT_CLOSURE_TYPE)) return false;//0x0526 ALARM_2_CONTACT_CLOSURE_TYPE Unsigned Short Word 2 none R/W #
            if (!WriteIntValue(0x0527, val.ALARM_2_POWER_ON_STATE)) return false;//0x0527 ALARM_2_POWER_ON_STATE Unsigned Short Word 2 none R/W #
            if (!WriteFloatValue(0x0528, val.ABSOLUTE_ALARM_2_LOW)) return false;//0x0528 ABSOLUTE_ALARM_2_LOW Float 4 Current Units R/W #
            if (!WriteFloatValue(0x052A, val.ABSOLUTE_ALARM_2_HIGH)) return false;//0x052A ABSOLUTE_ALARM_2_HIGH Float 4 Current Units R/W #
            if (!WriteFloatValue(0x052C, val.DEVIATION_ALARM_2_LOW)) return false;//0x052C DEVIATION_ALARM_2_LOW Float 4 Current Units R/W #
            if (!WriteFloatValue(0x052E, val.DEVIATION_ALARM_2_HIGH)) return false;//0x052E DEVIATION_ALARM_2_HIGH Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0530, val.ALARM_2_HIGH_HIGH_OFFSET)) return false;//0x0530 ALARM_2_HIGH_HIGH_OFFSET Float 4 Current Units R/W #
            if (!WriteFloatValue(0x0532, val.ALARM_2_ON_DELAY)) return false;//0x0532 ALARM_2_ON_DELAY Float 4 Seconds R/W #
            if (!WriteFloatValue(0x0534, val.ALARM_2_OFF_DELAY)) return false;//0x0534 ALARM_2_OFF_DELAY Float 4 Seconds R/W #

            return true;
        }

        /// <summary>
        /// A single write. Its result is passed straight through.
        /// </summary>
        public bool SetCExcitationVoltage(CExcitationVoltage val)
        {
            if (!WriteIntValue(0x05C0, val.EXCITATION_VOLTAGE)) return false;//0x05C0 EXCITATION_VOLTAGE Unsigned Short Word 2 None R/W
            return true;
        }


        /// <summary>
        /// Writes nothing and always reports success.
        /// </summary>
        public bool SetCAnnunciator(CAnnunciator val)
        {
            return true;
        }
        /// <summary>
        /// State first, then mode. The first failure stops the sequence.
        /// </summary>
        public bool SetCAnnunciator_Annunciator_1(CAnnunciator_Annunciator_1 val) {
            if (!WriteIntValue(0x05E0, val.DB_ANNUNCIATOR_STATE)) return false;//0x05E0 DB_ANNUNCIATOR_STATE Unsigned Short Word 2 None R
            if (!WriteIntValue(0x05E1, val.DB_ANNUNCIATOR_1_MODE)) return false;//0x05E1 DB_ANNUNCIATOR_1_MODE Unsigned Short Word 2 None R/W #
            return true;
        }
        /// <summary>
        /// Same pair as annunciator 1, plus 4.
        /// </summary>
        public bool SetCAnnunciator_Annunciator_2(CAnnunciator_Annunciator_2 val) { 
            if (!WriteIntValue(0x05E4, val.DB_ANNUNCIATOR_STATE)) return false;//0x05E4 DB_ANNUNCIATOR_STATE Unsigned Short Word 2 None R
            if (!WriteIntValue(0x05E5, val.DB_ANNUNCIATOR_2_MODE)) return false;//0x05E5 DB_ANNUNCIATOR_2_MODE Unsigned Short Word 2 None R/W #
            return true;
        }

        /// <summary>
        /// Writes here change how the device talks over USB. Registers written before a failure
        /// keep their new values.
        /// </summary>
        public bool SetCUSBControl(CUSBControl val) {

            if (!WriteIntValue(0x0600, val.USB_PROTOCOL)) return false;//0x0600 USB_PROTOCOL Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0601, val.USB_RECOGNITION_CHARACTER)) return false;//0x0601 USB_RECOGNITION_CHARACTER Unsigned Short Word 2 ASCII Value R/W
            if (!WriteIntValue(0x0602, val.USB_DATA_FLOW)) return false;//0x0602 USB_DATA_FLOW Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x0603, val.USB_ECHO_MODE)) return false;//0x0603 USB_ECHO_MODE Unsigned Short Word 2 None R/W
            if (!WriteFloatValue(0x0604, val.USB_CONTINUOUS_DATA_PERIOD)) return false;//0x0604 USB_CONTINUOUS_DATA_PERIOD Float 4 Seconds R/W
            if (!WriteIntValue(0x0606, val.USB_DATA_FORMAT_STATUS)) return false;//0x0606 USB_DATA_FORMAT_STATUS Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0607, val.USB_DATA_FORMAT_READING)) return false;//0x0607 USB_DATA_FORMAT_READING Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x0608, val.USB_DATA_FORMAT_PEAK)) return false;//0x0608 USB_DATA_FORMAT_PEAK Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x0609, val.USB_DATA_FORMAT_VALLEY)) return false;//0x0609 USB_DATA_FORMAT_VALLEY Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x060A, val.USB_DATA_FORMAT_UNIT)) return false;//0x060A USB_DATA_FORMAT_UNIT Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x060B, val.USB_SEPARATION_CHAR)) return false;//0x060B USB_SEPARATION_CHAR Unsigned Short Word 2 ASCII Value R/W
            if (!WriteIntValue(0x060C, val.USB_LINE_FEED)) return false;//0x060C USB_LINE_FEED Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x060D, val.USB_DEVICE_ADDRESS)) return false;//0x060D USB_DEVICE_ADDRESS Unsigned Short Word 2 Number 1-247 R/W
            if (!WriteIntValue(0x060E, val.USB_MODBUS_MODE)) return false;//0x060E USB_MODBUS_MODE Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x060F, val.USB_MODBUS_EOL)) return false;//0x060F USB_MODBUS_EOL Unsigned Short Word 2 See Table R/W

            return true;
        }
        /// <summary>
        /// Same order as the USB block, plus 0x20.
        /// </summary>
        public bool SetCEthernetControl(CEthernetControl val) {

            if (!WriteIntValue(0x0620, val.ETH_PROTOCOL)) return false;//0x0620 ETH_PROTOCOL Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0621, val.ETH_RECOGNITION_CHARACTER)) return false;//0x0621 ETH_RECOGNITION_CHARACTER Unsigned Short Word 2 ASCII Value R/W
            if (!WriteIntValue(0x0622, val.ETH_DATA_FLOW)) return false;//0x0622 ETH_DATA_FLOW Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x0623, val.ETH_ECHO_MODE)) return false;//0x0623 ETH_ECHO_MODE Unsigned Short Word 2 None R/W
            if (!WriteFloatValue(0x0624, val.ETH_CONTINUOUS_DATA_PERIO)) return false;//0x0624 ETH_CONTINUOUS_DATA_PERIO Float 4 Seconds R/W
            if (!WriteIntValue(0x0626, val.ETH_DATA_FORMAT_STATUS)) return false;//0x0626 ETH_DATA_FORMAT_STATUS Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0627, val.ETH_DATA_FORMAT_READING)) return false;//0x0627 ETH_DATA_FORMAT_READING Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x0628, val.ETH_DATA_FORMAT_PEAK)) return false;//0x0628 ETH_DATA_FORMAT_PEAK Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x0629, val.ETH_DATA_FORMAT_VALLEY)) return false;//0x0629 ETH_DATA_FORMAT_VALLEY Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x062A, val.ETH_DATA_FORMAT_UNIT)) return false;//0x062A ETH_DATA_FORMAT_UNIT Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x062B, val.ETH_LINE_FEED)) return false;//0x062B ETH_LINE_FEED Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x062C, val.ETH_SEPARATION_CHAR)) return false;//0x062C ETH_SEPARATION_CHAR Unsigned Short Word 2 ASCII Value R/W
            if (!WriteIntValue(0x062D, val.ETH_DEVICE_ADDRESS)) return false;//0x062D ETH_DEVICE_ADDRESS Unsigned Short Word 2 Number 1-247 R/W
            if (!WriteIntValue(0x062E, val.ETH_MODBUS_MODE)) return false;//0x062E ETH_MODBUS_MODE Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x062F, val.ETH_MODBUS_EOF)) return false;//0x062F ETH_MODBUS_EOF Unsigned Short Word 2 See Table R/W

            return true;
        }
        /// <summary>
        /// Same order as the USB block, plus 0x40.
        /// </summary>
        public bool SetCSerialControl(CSerialControl val) {

            if (!WriteIntValue(0x0640, val.SERIAL_PROTOCOL)) return false;//0x0640 SERIAL_PROTOCOL Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0641, val.SERIAL_RECOGNITION_CHARAC)) return false;//0x0641 SERIAL_RECOGNITION_CHARAC Unsigned Short Word 2 ASCII Value R/W
            if (!WriteIntValue(0x0642, val.SERIAL_DATA_FLOW)) return false;//0x0642 SERIAL_DATA_FLOW Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x0643, val.SERIAL_ECHO_MODE)) return false;//0x0643 SERIAL_ECHO_MODE Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0644, val.SERIAL_CONTINUOUS_DATA_PE)) return false;//0x0644 SERIAL_CONTINUOUS_DATA_PE Unsigned Short Word 2 Seconds R/W
            if (!WriteIntValue(0x0646, val.SERIAL_DATA_FORMAT_STATUS)) return false;//0x0646 SERIAL_DATA_FORMAT_STATUS Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0647, val.SERIAL_DATA_FORMAT_READIN)) return false;//0x0647 SERIAL_DATA_FORMAT_READIN Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x0648, val.SERIAL_DATA_FORMAT_PEAK)) return false;//0x0648 SERIAL_DATA_FORMAT_PEAK Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x0649, val.SERIAL_DATA_FORMAT_VALLEY)) return false;//0x0649 SERIAL_DATA_FORMAT_VALLEY Unsigned Short Word 2 Number R/W
            if (!WriteIntValue(0x064A, val.SERIAL_DATA_FORMAT_UNIT)) return false;//0x064A SERIAL_DATA_FORMAT_UNIT Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x064B, val.SERIAL_LINE_FEED)) return false;//0x064B SERIAL_LINE_FEED Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x064C, val.SERIAL_SEPARATION_CHAR)) return false;//0x064C SERIAL_SEPARATION_CHAR Unsigned Short Word 2 ASCII Value R/W
            if (!WriteIntValue(0x064D, val.SERIAL_DEVICE_ADDRESS)) return false;//0x064D SERIAL_DEVICE_ADDRESS Unsigned Short Word 2 Number 1-247 R/W #
            if (!WriteIntValue(0x064E, val.SERIAL_MODBUS_MODE)) return false;//0x064E SERIAL_MODBUS_MODE Unsigned Short Word 2 See Table R/W
            if (!WriteIntValue(0x064F, val.SERIAL_MODBUS_EOF)) return false;//0x064F SERIAL_MODBUS_EOF Unsigned Short Word 2 See Table R/W

            return true;
        }
        /// <summary>
        /// Writes line settings in order, so a failure can leave them partly changed.
        /// </summary>
        public bool SetCSerialCommunication(CSerialCommunication val) {
            if (!WriteIntValue(0x0650, val.SERIAL_232_485)) return false;//0x0650 SERIAL_232_485 Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0651, val.SERIAL_BAUD_RATE)) return false;//0x0651 SERIAL_BAUD_RATE Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0652, val.SERIAL_PARITY)) return false;//0x0652 SERIAL_PARITY Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0653, val.SERIAL_DATABITS)) return false;//0x0653 SERIAL_DATABITS Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x0654, val.SERIAL_STOPBITS)) return false;//0x0654 SERIAL_STOPBITS Unsigned Short Word 2 None R/W
            return true;
        }
        /// <summary>
        /// Mode and rate are written before the float parameters.
        /// </summary>
        public bool SetCSimulatorInput(CSimulatorInput val) {

            if (!WriteIntValue(0x06C0, val.SIM_INPUT_MODE)) return false;//0x06C0 SIM_INPUT_MODE Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x06C1, val.SIM_INPUT_RATE)) return false;//0x06C1 SIM_INPUT_RATE Unsigned Short Word 2 None R/W
            if (!WriteFloatValue(0x06C2, val.SIM_INPUT_ADJ)) return false;//0x06C2 SIM_INPUT_ADJ Float 4 Percent of Full Scale R/W
            if (!WriteFloatValue(0x06C4, val.SIM_INPUT_MAX)) return false;//0x06C4 SIM_INPUT_MAX Float 4 Current Units R/W
            if (!WriteFloatValue(0x06C6, val.SIM_INPUT_MIN)) return false;//0x06C6 SIM_INPUT_MIN Float 4 Current Units R/W
            if (!WriteFloatValue(0x06C8, val.SIM_INPUT_C0)) return false;//0x06C8 SIM_INPUT_C0 Float 4 Current Units R/W
            if (!WriteFloatValue(0x06CA, val.SIM_INPUT_C1)) return false;//0x06CA SIM_INPUT_C1 Float 4 Current Units R/W
            if (!WriteFloatValue(0x06CC, val.SIM_INPUT_C2)) return false;//0x06CC SIM_INPUT_C2 Float 4 Current Units R/W
            if (!WriteFloatValue(0x06CE, val.SIM_INPUT_C3)) return false;//0x06CE SIM_INPUT_C3 Float 4 Current Units R/W

            return true;
        }
        /// <summary>
        /// Same sequence as the simulator input block, plus 0x10.
        /// </summary>
        public bool SetCSimulatorAuxInput(CSimulatorAuxInput val) {

            if (!WriteIntValue(0x06D0, val.SIM_AUX_INPUT_MODE)) return false;//0x06D0 SIM_AUX_INPUT_MODE Unsigned Short Word 2 None R/W
            if (!WriteIntValue(0x06D1, val.SIM_AUX_INPUT_RATE)) return false;//0x06D1 SIM_AUX_INPUT_RATE Unsigned Short Word 2 None R/W
            if (!WriteFloatValue(0x06D2, val.SIM_AUX_INPUT_ADJ)) return false;//0x06D2 SIM_AUX_INPUT_ADJ Float 4 Percent of Full Scale R/W
            if (!WriteFloatValue(0x06D4, val.SIM_AUX_INPUT_MAX)) return false;//0x06D4 SIM_AUX_INPUT_MAX Float 4 Current Units R/W
            if (!WriteFloatValue(0x06D6, val.SIM_AUX_INPUT_MIN)) return false;//0x06D6 SIM_AUX_INPUT_MIN Float 4 Current Units R/W
            if (!WriteFloatValue(0x06D8, val.SIM_AUX_INPUT_C0)) return false;//0x06D8 SIM_AUX_INPUT_C0 Float 4 Current Units R/W
            if (!WriteFloatValue(0x06DA, val.SIM_AUX_INPUT_C1)) return false;//0x06DA SIM_AUX_INPUT_C1 Float 4 Current Units R/W
            if (!WriteFloatValue(0x06DC, val.SIM_AUX_INPUT_C2)) return false;//0x06DC SIM_AUX_INPUT_C2 Float 4 Current Units R/W
            if (!WriteFloatValue(0x06DE, val.SIM_AUX_INPUT_C3)) return false;//0x06DE SIM_AUX_INPUT_C3 Float 4 Current Units R/W

            return true;
        }
    }
}
