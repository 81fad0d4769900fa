CREATE TABLE Contatos (nome TEXT, endereco TEXT, fone TEXT, celular TEXT, email TEXT, nascimento TEXT, imagem BLOB);
