namespace Peldenor.Sensor
{
    using System.IO;
    using System.Runtime.Serialization.Formatters.Binary;

    /// <summary>
    /// Object helpers
    /// </summary>
    public static class ObjectUtil
    {
        /// <summary>
        /// A deep copy of a [Serializable] object graph
        /// </summary>
        public static T Clone<T>(T source)
        {
            var formatter = new BinaryFormatter();
            using (var stream = new MemoryStream())
            {
                formatter.Serialize(stream, source);
                stream.Position = 0;
                return (T)formatter.Deserialize(stream);
            }
        }
    }
}
