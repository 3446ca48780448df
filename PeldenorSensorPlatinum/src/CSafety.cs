/*
 * Holds eleven safety-related settings: delayed-run flags, setpoint limits, loop break and open
 * circuit options, and two password values with their enables. Each is a property over its own
 * field with no checks, and all start at zero.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CSafety
    {
        #region Fields

        /// <summary>
        /// The two delayed-run flags are UInt16 rather than bool, so any value from 0 to 65535 is
        /// kept.
        /// </summary>
        private UInt16 _safety_delayed_power_on_run;
        private UInt16 _safety_delayed_oper_run;
        /// <summary>
        /// The low and high limits are independent floats. Nothing here requires low to be at or
        /// below high, and this class clamps no setpoint to them.
        /// </summary>
        private float _safety_setpoint_limit_low;
        private float _safety_setpoint_limit_high;
        private UInt16 _loop_break_enable;
        /// <summary>
        /// LOOP_BREAK_TIME holds 0 to 4294967295 and is kept even when LOOP_BREAK_ENABLE is zero,
        /// since the enable neither gates nor clears it here.
        /// </summary>
        private UInt32 _loop_break_time;
        private UInt16 _open_circuit_enable;
        private UInt16 _password_init_enable;
        /// <summary>
        /// The password values are plain UInt32 numbers that their getters return as stored. The
        /// enables beside them are separate UInt16 fields and do not hide or clear them.
        /// </summary>
        private UInt32 _password_init;
        private UInt16 _password_program_enable;
        private UInt32 _password_program;

        #endregion

        #region Properties

        public UInt16 SAFETY_DELAYED_POWER_ON_RUN{
            get { return this._safety_delayed_power_on_run; }
            set { this._safety_delayed_power_on_run = value; }
        }

        public UInt16 SAFETY_DELAYED_OPER_RUN{
            get { return this._safety_delayed_oper_run; }
            set { this._safety_delayed_oper_run = value; }
        }

        public float SAFETY_SETPOINT_LIMIT_LOW{
            get { return this._safety_setpoint_limit_low; }
            set { this._safety_setpoint_limit_low = value; }
        }

        public float SAFETY_SETPOINT_LIMIT_HIGH{
            get { return this._safety_setpoint_limit_high; }
            set { this._safety_setpoint_limit_high = value; }
        }

        public UInt16 LOOP_BREAK_ENABLE{
            get { return this._loop_break_enable; }
            set { this._loop_break_enable = value; }
        }

        public UInt32 LOOP_BREAK_TIME{
            get { return this._loop_break_time; }
            set { this._loop_break_time = value; }
        }

        public UInt16 OPEN_CIRCUIT_ENABLE{
            get { return this._open_circuit_enable; }
            set { this._open_circuit_enable = value; }
        }

        public UInt16 PASSWORD_INIT_ENABLE{
            get { return this._password_init_enable; }
            set { this._password_init_enable = value; }
        }

        public UInt32 PASSWORD_INIT{
            get { return this._password_init; }
            set { this._password_init = value; }
        }

        public UInt16 PASSWORD_PROGRAM_ENABLE{
            get { return this._password_program_enable; }
            set { this._password_program_enable = value; }
        }

        public UInt32 PASSWORD_PROGRAM{
            get { return this._password_program; }
            set { this._password_program = value; }
        }

        #endregion
    }
}
