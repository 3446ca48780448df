/*
 * Carries three float input readings and one UInt16 value, each exposed by a pass-through property
 * that defaults to 0.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CInputValues
    {
        #region Fields

        /// <summary>
        /// Not linked to CInput.CURRENT_INPUT_VALUE: the two classes each keep their own field.
        /// </summary>
        private float _current_input_value;
        /// <summary>
        /// The remote sensor and remote setpoint values are independent floats, so setting one does
        /// not touch the other.
        /// </summary>
        private float _remote_sensor_value;
        private float _remote_setpoint_value;
        /// <summary>
        /// Integer value; anything from 0 to 65535 is stored as given.
        /// </summary>
        private UInt16 _input_digital;

        #endregion

        #region Properties

        public float CURRENT_INPUT_VALUE{
            get { return this._current_input_value; }
            set { this._current_input_value = value; }
        }

        public float REMOTE_SENSOR_VALUE{
            get { return this._remote_sensor_value; }
            set { this._remote_sensor_value = value; }
        }

        public float REMOTE_SETPOINT_VALUE{
            get { return this._remote_setpoint_value; }
            set { this._remote_setpoint_value = value; }
        }

        public UInt16 INPUT_DIGITAL{
            get { return this._input_digital; }
            set { this._input_digital = value; }
        }

        #endregion
    }
}
