/*
 * Holds setpoint 1 with its mode, and setpoint 2 with its mode plus both an absolute and a
 * deviation value. These are five properties over private fields with no checks, and all start at
 * zero.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CSetPoints
    {
        #region Fields

        private UInt16 _setpoint_1_mode;
        private float _setpoint_1;
        private UInt16 _setpoint_2_mode;
        /// <summary>
        /// Both setpoint 2 values are kept whatever SETPOINT_2_MODE holds. This class never chooses
        /// between them or derives one from the other.
        /// </summary>
        private float _absolute_setpoint_2;
        private float _deviation_setpoint_2;

        #endregion

        #region Properties

        public UInt16 SETPOINT_1_MODE{
            get { return this._setpoint_1_mode; }
            set { this._setpoint_1_mode = value; }
        }

        public float SETPOINT_1{
            get { return this._setpoint_1; }
            set { this._setpoint_1 = value; }
        }

        public UInt16 SETPOINT_2_MODE{
            get { return this._setpoint_2_mode; }
            set { this._setpoint_2_mode = value; }
        }

        public float ABSOLUTE_SETPOINT_2{
            get { return this._absolute_setpoint_2; }
            set { this._absolute_setpoint_2 = value; }
        }

        public float DEVIATION_SETPOINT_2{
            get { return this._deviation_setpoint_2; }
            set { this._deviation_setpoint_2 = value; }
        }

        #endregion
    }
}
