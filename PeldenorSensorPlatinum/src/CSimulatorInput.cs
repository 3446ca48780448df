/*
 * Stores the settings of one simulator input: a mode and a rate as unsigned 16-bit values, and
 * ADJ, MAX, MIN and C0 to C3 as floats. Each property reads or writes its own private field
 * directly, so nothing keeps MIN below MAX or rejects NaN. It has the same shape as the auxiliary
 * simulator input class, which lets code copy one into the other property by property.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    public class CSimulatorInput
    {
        #region Fields

        private UInt16 _sim_input_mode;
        private UInt16 _sim_input_rate;
        private float _sim_input_adj;
        /// <summary>
        /// A float keeps about seven significant digits, so a limit set to 1234567.8 reads back as
        /// 1234567.75.
        /// </summary>
        private float _sim_input_max;
        private float _sim_input_min;
        private float _sim_input_c0;
        private float _sim_input_c1;
        private float _sim_input_c2;
        private float _sim_input_c3;

        #endregion

        #region Properties

        public UInt16 SIM_INPUT_MODE {
            get { return this._sim_input_mode; }
            set { this._sim_input_mode = value; }
        }

        public UInt16 SIM_INPUT_RATE{
            get { return this._sim_input_rate; }
            set { this._sim_input_rate = value; }
        }

        public float SIM_INPUT_ADJ{
            get { return this._sim_input_adj; }
            set { this._sim_input_adj = value; }
        }

        public float SIM_INPUT_MAX{
            get { return this._sim_input_max; }
            set { this._sim_input_max = value; }
        }

        public float SIM_INPUT_MIN{
            get { return this._sim_input_min; }
            set { this._sim_input_min = value; }
        }

        public float SIM_INPUT_C0{
            get { return this._sim_input_c0; }
            set { this._sim_input_c0 = value; }
        }

        public float SIM_INPUT_C1{
            get { return this._sim_input_c1; }
            set { this._sim_input_c1 = value; }
        }

        public float SIM_INPUT_C2{
            get { return this._sim_input_c2; }
            set { this._sim_input_c2 = value; }
        }

        public float SIM_INPUT_C3{
            get { return this._sim_input_c3; }
            set { this._sim_input_c3 = value; }
        }

        #endregion
    }
}
