/*
 * Holds eleven PID settings as plain properties over private fields, with no validation or
 * coupling between them. Every value starts at zero until a caller sets it, and setting one
 * property never adjusts another.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CPID
    {
        #region Fields

        /// <summary>
        /// The enable and action flags are UInt16, not bool, so values other than 0 and 1 are kept
        /// as given.
        /// </summary>
        private UInt16 _pid_adaptive_control_enable;
        private UInt16 _pid_action;
        /// <summary>
        /// The two timeouts are UInt32 and hold 0 to 4294967295. A negative int cast in an
        /// unchecked context wraps, so (UInt32)(-1) stores 4294967295.
        /// </summary>
        private UInt32 _pid_autotune_timeout;
        private float _pid_p_;
        private float _pid_i_;
        private float _pid_d_;
        /// <summary>
        /// Nothing here requires PID_PERCENT_LOW to be at or below PID_PERCENT_HIGH, so a pair such
        /// as 80 and 20 is kept unchanged.
        /// </summary>
        private float _pid_percent_low;
        private float _pid_percent_high;
        private float _pid_max_rate;
        private UInt32 _pid_stability_timeout;
        private float _pid_stability_rate;

        #endregion

        #region Properties

        public UInt16 PID_ADAPTIVE_CONTROL_ENABLE{
            get { return this._pid_adaptive_control_enable; }
            set { this._pid_adaptive_control_enable = value; }
        }

        public UInt16 PID_ACTION{
            get { return this._pid_action; }
            set { this._pid_action = value; }
        }

        public UInt32 PID_AUTOTUNE_TIMEOUT{
            get { return this._pid_autotune_timeout; }
            set { this._pid_autotune_timeout = value; }
        }

        public float PID_P_{
            get { return this._pid_p_; }
            set { this._pid_p_ = value; }
        }

        public float PID_I_{
            get { return this._pid_i_; }
            set { this._pid_i_ = value; }
        }

        public float PID_D_{
            get { return this._pid_d_; }
            set { this._pid_d_ = value; }
        }

        public float PID_PERCENT_LOW{
            get { return this._pid_percent_low; }
            set { this._pid_percent_low = value; }
        }

        public float PID_PERCENT_HIGH{
            get { return this._pid_percent_high; }
            set { this._pid_percent_high = value; }
        }

        public float PID_MAX_RATE{
            get { return this._pid_max_rate; }
            set { this._pid_max_rate = value; }
        }

        public UInt32 PID_STABILITY_TIMEOUT{
            get { return this._pid_stability_timeout; }
            set { this._pid_stability_timeout = value; }
        }

        public float PID_STABILITY_RATE{
            get { return this._pid_stability_rate; }
            set { this._pid_stability_rate = value; }
        }

        #endregion
    }
}
