-- Whatsapp: the WhatsApp queue database (cnDaoWhatsappDB): table wa
Create Table wa(t1 Text(255), wanumber Text(255), msg Text(255), m1 Text(255));
