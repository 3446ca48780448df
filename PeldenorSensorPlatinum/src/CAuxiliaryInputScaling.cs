/*
 * Stores remote setpoint scaling settings: two integer codes, then four groups of four floats, one
 * group for each span named in the members (4_20, 0_24, 0_10, 0_1). Each group pairs a setpoint
 * minimum and maximum with an input minimum and maximum. The class only keeps these numbers and
 * computes nothing from them. Every property passes values through unchecked, and all start at 0.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CAuxiliaryInputScaling
    {
        #region Fields

        /// <summary>
        /// This integer code is stored as given. No property here reads it to pick one of the four
        /// float groups.
        /// </summary>
        private UInt16 _rsp_process_range;
        /// <summary>
        /// Like every UInt16 here, this accepts any value from 0 to 65535 and defaults to 0.
        /// </summary>
        private UInt16 _rsp_enable;
        /// <summary>
        /// Each group runs in the order setpoint min, input min, setpoint max, input max. The
        /// members are matched only by name, so a value assigned to the wrong one is not detected.
        /// </summary>
        private float _rsp_4_20_setpoint_min;
        private float _rsp_4_20_input_min;
        /// <summary>
        /// Callers must use the exact name RSP_4_20_SETPPOINT_MAX. Unlike the other three groups,
        /// this group's maximum is not named SETPOINT_MAX.
        /// </summary>
        private float _rsp_4_20_setppoint_max;
        private float _rsp_4_20_input_max;
        /// <summary>
        /// Nothing ties the groups together, so changing the 0_24 values leaves the 4_20, 0_10 and
        /// 0_1 values as they were.
        /// </summary>
        private float _rsp_0_24_setpoint_min;
        private float _rsp_0_24_input_min;
        private float _rsp_0_24_setpoint_max;
        private float _rsp_0_24_input_max;
        /// <summary>
        /// Minimums and maximums are stored independently, and no setter checks that a minimum is
        /// below its maximum.
        /// </summary>
        private float _rsp_0_10_setpoint_min;
        private float _rsp_0_10_input_min;
        private float _rsp_0_10_setpoint_max;
        private float _rsp_0_10_input_max;
        /// <summary>
        /// Floats keep about seven significant digits, so a value such as 0.001f in this smallest
        /// span reads back close to 0.001 but not exactly.
        /// </summary>
        private float _rsp_0_1_setpoint_min;
        private float _rsp_0_1_input_min;
        private float _rsp_0_1_setpoint_max;
        private float _rsp_0_1_input_max;

        #endregion

        #region Properties

        public UInt16 RSP_PROCESS_RANGE{
            get { return this._rsp_process_range; }
            set { this._rsp_process_range = value; }
        }

        public UInt16 RSP_ENABLE{
            get { return this._rsp_enable; }
            set { this._rsp_enable = value; }
        }

        public float RSP_4_20_SETPOINT_MIN{
            get { return this._rsp_4_20_setpoint_min; }
            set { this._rsp_4_20_setpoint_min = value; }
        }

        public float RSP_4_20_INPUT_MIN{
            get { return this._rsp_4_20_input_min; }
            set { this._rsp_4_20_input_min = value; }
        }

        public float RSP_4_20_SETPPOINT_MAX{
            get { return this._rsp_4_20_setppoint_max; }
            set { this._rsp_4_20_setppoint_max = value; }
        }

        public float RSP_4_20_INPUT_MAX{
            get { return this._rsp_4_20_input_max; }
            set { this._rsp_4_20_input_max = value; }
        }

        public float RSP_0_24_SETPOINT_MIN{
            get { return this._rsp_0_24_setpoint_min; }
            set { this._rsp_0_24_setpoint_min = value; }
        }

        public float RSP_0_24_INPUT_MIN{
            get { return this._rsp_0_24_input_min; }
            set { this._rsp_0_24_input_min = value; }
        }

        public float RSP_0_24_SETPOINT_MAX{
            get { return this._rsp_0_24_setpoint_max; }
            set { this._rsp_0_24_setpoint_max = value; }
        }

        public float RSP_0_24_INPUT_MAX{
            get { return this._rsp_0_24_input_max; }
            set { this._rsp_0_24_input_max = value; }
        }

        public float RSP_0_10_SETPOINT_MIN{
            get { return this._rsp_0_10_setpoint_min; }
            set { this._rsp_0_10_setpoint_min = value; }
        }

        public float RSP_0_10_INPUT_MIN{
            get { return this._rsp_0_10_input_min; }
            set { this._rsp_0_10_input_min = value; }
        }

        public float RSP_0_10_SETPOINT_MAX{
            get { return this._rsp_0_10_setpoint_max; }
            set { this._rsp_0_10_setpoint_max = value; }
        }

        public float RSP_0_10_INPUT_MAX{
            get { return this._rsp_0_10_input_max; }
            set { this._rsp_0_10_input_max = value; }
        }

        public float RSP_0_1_SETPOINT_MIN{
            get { return this._rsp_0_1_setpoint_min; }
            set { this._rsp_0_1_setpoint_min = value; }
        }

        public float RSP_0_1_INPUT_MIN{
            get { return this._rsp_0_1_input_min; }
            set { this._rsp_0_1_input_min = value; }
        }

        public float RSP_0_1_SETPOINT_MAX{
            get { return this._rsp_0_1_setpoint_max; }
            set { this._rsp_0_1_setpoint_max = value; }
        }

        public float RSP_0_1_INPUT_MAX{
            get { return this._rsp_0_1_input_max; }
            set { this._rsp_0_1_input_max = value; }
        }

        #endregion
    }
}
