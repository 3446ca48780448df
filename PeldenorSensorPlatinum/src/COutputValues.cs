/*
 * Holds the states of outputs 1 to 4 and a display alarm control value as five independent UInt16
 * properties. Each property reads or writes its own field with no checks, and all start at zero.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class COutputValues
    {
        #region Fields

        /// <summary>
        /// The four output states are separate fields, so setting one never changes another, and
        /// any value from 0 to 65535 is kept as given.
        /// </summary>
        private UInt16 _output_1_state;
        private UInt16 _output_2_state;
        private UInt16 _output_3_state;
        private UInt16 _output_4_state;
        private UInt16 _display_alarm_control;

        #endregion

        #region Properties

        public UInt16 OUTPUT_1_STATE{
            get { return this._output_1_state; }
            set { this._output_1_state = value; }
        }

        public UInt16 OUTPUT_2_STATE{
            get { return this._output_2_state; }
            set { this._output_2_state = value; }
        }

        public UInt16 OUTPUT_3_STATE{
            get { return this._output_3_state; }
            set { this._output_3_state = value; }
        }

        public UInt16 OUTPUT_4_STATE{
            get { return this._output_4_state; }
            set { this._output_4_state = value; }
        }

        public UInt16 DISPLAY_ALARM_CONTROL{
            get { return this._display_alarm_control; }
            set { this._display_alarm_control = value; }
        }

        #endregion
    }
}
