/*
 * Holds one register group as nine plain fields, two UInt16 and seven float, behind get and set
 * properties. Each field starts at zero, and no member checks or converts a value.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CUserCal
    {
        #region Fields

        /// <summary>
        /// CommunicationProxy.Write sends a UInt16 as one register with function 0x06.
        /// </summary>
        private UInt16 _tcal_type;
        private UInt16 _set_ice_point;
        /// <summary>
        /// CommunicationProxy.Write sends a float as two registers with function 0x10, high word
        /// first. A read of a float spans two registers.
        /// </summary>
        private float _set_tcal_1_point;
        private float _set_tcal_2_point_low;
        private float _set_tcal_2_point_high;
        private float _tcal_ice_point_offset;
        private float _tcal_1_point_offset;
        private float _tcal_2_point_offset;
        private float _tcal_2_point_gain;

        #endregion

        #region Properties

        /// <summary>
        /// Each property passes its field straight through, so any value set, including a NaN
        /// float, is returned unchanged by the getter.
        /// </summary>
        public UInt16 TCAL_TYPE{
            get { return this._tcal_type; }
            set { this._tcal_type = value; }
        }

        public UInt16 SET_ICE_POINT{
            get { return this._set_ice_point; }
            set { this._set_ice_point = value; }
        }

        public float SET_TCAL_1_POINT{
            get { return this._set_tcal_1_point; }
            set { this._set_tcal_1_point = value; }
        }

        public float SET_TCAL_2_POINT_LOW{
            get { return this._set_tcal_2_point_low; }
            set { this._set_tcal_2_point_low = value; }
        }

        public float SET_TCAL_2_POINT_HIGH{
            get { return this._set_tcal_2_point_high; }
            set { this._set_tcal_2_point_high = value; }
        }

        public float TCAL_ICE_POINT_OFFSET{
            get { return this._tcal_ice_point_offset; }
            set { this._tcal_ice_point_offset = value; }
        }

        public float TCAL_1_POINT_OFFSET{
            get { return this._tcal_1_point_offset; }
            set { this._tcal_1_point_offset = value; }
        }

        public float TCAL_2_POINT_OFFSET{
            get { return this._tcal_2_point_offset; }
            set { this._tcal_2_point_offset = value; }
        }

        public float TCAL_2_POINT_GAIN{
            get { return this._tcal_2_point_gain; }
            set { this._tcal_2_point_gain = value; }
        }

        #endregion
    }
}
