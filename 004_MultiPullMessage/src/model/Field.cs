using System;

namespace MultiPullMessage.model
{
    /// <summary>
    /// Represents a sigle field in a data message
    /// </summary>
    [Serializable]
    public class Field
    {
        /// <summary>
        /// Posición del campo, dentro del fichero txt
        /// </summary>
        public int position { get; set; }
        /// <summary>
        /// ancho en bytes del campo
        /// </summary>
        public int length { get; set; }
        /// <summary>
        /// Explica los bytes que estan representados en el campo 
        /// </summary>
        public string byteDescContent { get; set; }
        /// <summary>
        /// Valor decimal del campo
        /// </summary>
        public byte value { get; set; }
        /// <summary>
        /// Marks the field as an identity field.
        /// </summary>
        public bool isIdentity { get; set; }
    }
}
