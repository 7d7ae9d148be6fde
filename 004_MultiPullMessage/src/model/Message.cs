using System;
using System.Collections.Generic;


namespace MultiPullMessage.model
{
    /// <summary>
    /// Serializable, so every member type must be serializable too.
    /// </summary>
    [Serializable]
    public class Message
    {
        public string name { get; set; }
        public List<Field> fields { get; set; }
        public byte[] content { get; set; }//Cadena en forma de bytes que queremos que envie el APK
        /// <summary>
        /// Address values; the meaning of each element is set by the code that fills them.
        /// </summary>
        public int[] source { get; set; }
        public int[] destination { get; set; }//(En los mensajes enviados) //Debemos saber a donde queremos que se envie
        public int mclass { get; set; }//Nos interesa tenerlo para posteriormente sacar de la cadena comleta unicamente el mensaje
        public Message()
        {
        }
    }
}
