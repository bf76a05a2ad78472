/*
 * Declares three plain data-holder classes whose public properties only read and write private
 * backing fields, with no validation or other logic. One carries a message text with a completion
 * flag, one a single phone-number string, and one a Guid identifier paired with an integer count.
 */
using System;
using System.Web;
using NORDEVIK;
namespace JALSAVEL
{ 
    public class RespData
    {
        private string m_Message;
        public string Message
        {
            get { return m_Message; }
            set { m_Message = value; }
        }

        private bool m_IsDone;
        public bool IsDone
        {
            get { return m_IsDone; }
            set { m_IsDone = value; }
        }
    }
    public class PhoneNumberOnCreateRequest
    {
        private string m_PhoneNuber;
        public string PhoneNuber
        {
            get { return m_PhoneNuber; }
            set { m_PhoneNuber = value; }
        }
    }
    public class DelivRqData 
    {
        private Guid m_fid;
        public Guid fid
        {
            get { return m_fid; }
            set { m_fid  = value; }
        }

        private int m_Count;
        public int Count
        {
            get { return m_Count; }
            set { m_Count = value; }
        }

    }   

}
